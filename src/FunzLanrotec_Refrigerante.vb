Module FunzLanrotec_Refrigerante

    ''' <summary>
    ''' P must be above zero, or the log gives -Infinity or NaN. GAS is compared exactly, so any
    ''' text other than "R513A" takes the R407C fit.
    ''' </summary>
    Function DEWPR407C(P As Double, GAS As String) As Double 'secondo i dati temperatura di rugiada in °c --> P attesa in bar
        Dim llog As Double, A As Double, B As Double, C As Double, D As Double

        If (GAS = "R513A") Then

            'Formula certificato originale con Pressione espressa come Log10
            llog = Math.Log(P) / Math.Log(10) 'espresso in bar
            DEWPR407C = 17.959 * (llog ^ 2) + (48.824 * llog) - 29.701
        Else
            llog = Math.Log(P) 'espresso in bar
            A = 236.0528
            B = 20.37606
            C = 2.17732
            D = 0.250429
            ' Subtracting 273 turns kelvin into °C; at P = 1 bar this gives -36.95 °C.
            DEWPR407C = A + (B * llog) + (C * (llog ^ 2)) + (D * (llog ^ 3)) - 273
        End If

    End Function
    Function BUBBLER407C(P As Double, GAS As String) As Double 'secondo i dati temperatura di bolla in °c --> P attesa in bar
        Dim llog As Double, A As Double, B As Double, C As Double, D As Double
        If (GAS = "R513A") Then

            'Formula certificato originale con Pressione espressa come Log10
            llog = Math.Log(P) / Math.Log(10) 'espresso in bar
            ' Same formula as the dew point, so dew and bubble temperatures are equal for R513A.
            BUBBLER407C = 17.959 * (llog ^ 2) + (48.824 * llog) - 29.701

        Else

            llog = Math.Log(P) 'espresso in bar
            A = 228.9073
            B = 20.99838
            C = 1.855389
            D = 0.37783
            ' At P = 1 bar this gives -44.09 °C.
            BUBBLER407C = A + (B * llog) + (C * (llog ^ 2)) + (D * (llog ^ 3)) - 273
        End If
    End Function
    Function T_SaturazioneR134a(P As Double, GAS As String) As Double
        Dim logaritmo
        If (GAS = "R513A") Then
            logaritmo = Math.Log(P) / Math.Log(10)
            T_SaturazioneR134a = 17.959 * logaritmo ^ 2 + 48.824 * logaritmo - 29.701

        Else
            logaritmo = Math.Log(P) / Math.Log(10)
            ' At P = 1 bar this gives about -26.48 °C.
            T_SaturazioneR134a = (954.7 / (4.341 - logaritmo)) - 246.41
        End If

    End Function
End Module
