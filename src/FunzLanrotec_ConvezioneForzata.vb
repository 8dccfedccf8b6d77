''' <summary>
''' Computes the Reynolds number, V·Deq·Rò/mU, and the Prandtl number, cp·mu/lAmbda, from untyped,
''' late-bound arguments.
''' </summary>
Module FunzLanrotec_ConvezioneForzata

    Function Reynolds(ByVal V, ByVal Deq, ByVal Rò, ByVal mU) As Double
        Return (V * Deq * Rò) / mU
    End Function
    Function Prandtl(ByVal cp, ByVal mu, ByVal lAmbda) As Double
        Return (cp * mu) / (lAmbda)
    End Function

End Module
