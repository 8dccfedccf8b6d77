Partial Public Class FormSelection

    ''' <summary>
    ''' Refreshes the family options and the model lists for the current brand, cooling,
    ''' frequency, refrigerant and family.
    ''' </summary>
    Private Sub AggiornaFamigliaModelli()
        If BRAND = "LANROTEC" Then
            Gamme_Lanrotec()
        Else
            CaricaBrand()
        End If
    End Sub

    ''' <summary>
    ''' Sets the names of the result units: imperial when the air flow is given in cfm or Scfm, as
    ''' the N.A. Standard preset does, metric otherwise, as the Nominal ISO preset does.
    ''' </summary>
    Private Sub ControllaUnitàDiMisura()
        If cmbAirFlow.SelectedIndex >= 3 Then
            UMHeat = "Btu/min"
            UMCond = "oz/scf"
            UMCondwater = "gal/min"
            UMTotal = "gal/h"
        Else
            UMHeat = "kW"
            UMCond = "gr/Nm³"
            UMCondwater = "m³/h"
            UMTotal = "lt/h"
        End If
    End Sub

End Class
