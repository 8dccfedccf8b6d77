''' <summary>
''' Stores the inputs and results for one unit as a plain record. Each value lives in a public
''' field, and each property only reads or writes its matching field, with no checks, conversions or
''' derived values. Because the fields are public too, writing _PRS or PRS changes the same storage,
''' and either name reads it back. Nothing in the class computes anything. Until a caller assigns
''' them, numbers read as 0, strings as Nothing and _energySavingVar as False.
''' </summary>
Public Class Essiccatore
    ''' <summary>
    ''' Every field backs the property of the same name without the leading underscore. There is no
    ''' constructor, so a new instance starts with each Double at 0, each String at Nothing and
    ''' _indice at 0.
    ''' </summary>
    Public _Modello As String
    Public _MyModello As String
    Public _NomeNuovo As String
    ''' <summary>
    ''' _FlowRichiesto, _FlowCalcolato, _Dp_reale and _ScartoPortata are stored independently.
    ''' Nothing here derives one from another or keeps them consistent, so a caller that changes one
    ''' must update any related value itself.
    ''' </summary>
    Public _FlowRichiesto As Double
    Public _Dp_reale As Double
    Public _FlowCalcolato As Double
    Public _PRS As Double
    Public _TING As Double
    Public _T_Ingr_Evap_m As Double
    Public _DWP As Double
    Public _T_Uscita_Dryer_m As Double
    Public _dp_m As Double
    Public _TypeRaff As String
    Public _TempFluidRaffrCond As Double
    Public _Pass As Double
    Public _ReqCondCapacity As Double
    Public _UASP As Double
    Public _UID As Double
    Public _UUE As Double
    Public _UmRelOut As Double
    Public _TOTCOND As Double
    Public _WaterFlow As Double
    Public _WaterPressureDrop As Double
    Public _TempCond As Double
    Public _PASP As Double
    Public _T_Asp_Compr_Aria As Double
    Public _CoeffSporc As Double
    Public _UMREL As Double
    Public _QAA As Double
    Public _QEV As Double
    Public _TUSAC_m As Double
    ''' <summary>
    ''' _indice is the only Integer field. It backs the property Indice; the underscore keeps the
    ''' two names distinct even though Visual Basic ignores case.
    ''' </summary>
    Public _indice As Integer
    Public _GammaDryer As String
    Public _Refrigerante As String
    Public _Alimentazione As String
    ''' <summary>
    ''' _energySavingVar is the only field with an explicit initializer, and no property wraps it,
    ''' so callers can reach it only through the field.
    ''' </summary>
    Public _energySavingVar As boolean = False
    ''' <summary>
    ''' _ScartoPortata is declared last, while its property sits between CoeffSporc and UMREL.
    ''' Declaration order has no effect on behaviour.
    ''' </summary>
    Public _ScartoPortata As double
#Region "Proprieta Pubbliche"
    ''' <summary>
    ''' Each property below is a pass-through: Set stores value unchanged and Get returns the field.
    ''' Negative, out-of-range or NaN numbers and Nothing strings are therefore kept exactly as
    ''' given.
    ''' </summary>
    Public Property Modello() As String
        Set(ByVal value As String)
            _Modello = value
        End Set
        Get
            Return _Modello
        End Get
    End Property
    Public Property MyModello() As String
        Set(ByVal value As String)
            _MyModello = value
        End Set
        Get
            Return _MyModello
        End Get
    End Property
    Public Property NomeNuovo() As String
        Set(ByVal value As String)
            _NomeNuovo = value
        End Set
        Get
            Return _NomeNuovo
        End Get
    End Property
    Public Property FlowRichiesto() As Double
        Set(ByVal value As Double)
            _FlowRichiesto = value
        End Set
        Get
            Return _FlowRichiesto
        End Get
    End Property
    Public Property Dp_reale() As Double
        Set(ByVal value As Double)
            _Dp_reale = value
        End Set
        Get
            Return _Dp_reale
        End Get
    End Property
    Public Property FlowCalcolato() As Double
        Set(ByVal value As Double)
            _FlowCalcolato = value
        End Set
        Get
            Return _FlowCalcolato
        End Get
    End Property
    Public Property PRS() As Double
        Set(ByVal value As Double)
            _PRS = value
        End Set
        Get
            Return _PRS
        End Get
    End Property
    Public Property TING() As Double
        Set(ByVal value As Double)
            _TING = value
        End Set
        Get
            Return _TING
        End Get
    End Property
    Public Property T_Ingr_Evap_m() As Double
        Set(ByVal value As Double)
            _T_Ingr_Evap_m = value
        End Set
        Get
            Return _T_Ingr_Evap_m
        End Get
    End Property
    Public Property DWP() As Double
        Set(ByVal value As Double)
            _DWP = value
        End Set
        Get
            Return _DWP
        End Get
    End Property
    Public Property T_Uscita_Dryer_m() As Double
        Set(ByVal value As Double)
            _T_Uscita_Dryer_m = value
        End Set
        Get
            Return _T_Uscita_Dryer_m
        End Get
    End Property
    Public Property dp_m() As Double
        Set(ByVal value As Double)
            _dp_m = value
        End Set
        Get
            Return _dp_m
        End Get
    End Property
    Public Property TypeRaff() As String
        Set(ByVal value As String)
            _TypeRaff = value
        End Set
        Get
            Return _TypeRaff
        End Get
    End Property
    Public Property TempFluidRaffrCond() As Double
        Set(ByVal value As Double)
            _TempFluidRaffrCond = value
        End Set
        Get
            Return _TempFluidRaffrCond
        End Get
    End Property
    Public Property Pass() As Double
        Set(ByVal value As Double)
            _Pass = value
        End Set
        Get
            Return _Pass
        End Get
    End Property
    Public Property ReqCondCapacity() As Double
        Set(ByVal value As Double)
            _ReqCondCapacity = value
        End Set
        Get
            Return _ReqCondCapacity
        End Get
    End Property
    Public Property UASP() As Double
        Set(ByVal value As Double)
            _UASP = value
        End Set
        Get
            Return _UASP
        End Get
    End Property
    Public Property UID() As Double
        Set(ByVal value As Double)
            _UID = value
        End Set
        Get
            Return _UID
        End Get
    End Property
    Public Property UUE() As Double
        Set(ByVal value As Double)
            _UUE = value
        End Set
        Get
            Return _UUE
        End Get
    End Property
    Public Property UmRelOut() As Double
        Set(ByVal value As Double)
            _UmRelOut = value
        End Set
        Get
            Return _UmRelOut
        End Get
    End Property
    Public Property TOTCOND() As Double
        Set(ByVal value As Double)
            _TOTCOND = value
        End Set
        Get
            Return _TOTCOND
        End Get
    End Property
    Public Property WaterFlow() As Double
        Set(ByVal value As Double)
            _WaterFlow = value
        End Set
        Get
            Return _WaterFlow
        End Get
    End Property
    Public Property WaterPressureDrop() As Double
        Set(ByVal value As Double)
            _WaterPressureDrop = value
        End Set
        Get
            Return _WaterPressureDrop
        End Get
    End Property
    Public Property TempCond() As Double
        Set(ByVal value As Double)
            _TempCond = value
        End Set
        Get
            Return _TempCond
        End Get
    End Property
    Public Property PASP() As Double
        Set(ByVal value As Double)
            _PASP = value
        End Set
        Get
            Return _PASP
        End Get
    End Property
    Public Property T_Asp_Compr_Aria() As Double
        Set(ByVal value As Double)
            _T_Asp_Compr_Aria = value
        End Set
        Get
            Return _T_Asp_Compr_Aria
        End Get
    End Property
    Public Property CoeffSporc() As Double
        Set(ByVal value As Double)
            _CoeffSporc = value
        End Set
        Get
            Return _CoeffSporc
        End Get
    End Property
    Public Property ScartoPortata() As Double
        Set(ByVal value As Double)
            _ScartoPortata = value
        End Set
        Get
            Return _ScartoPortata
        End Get
    End Property
    Public Property UMREL() As Double
        Set(ByVal value As Double)
            _UMREL = value
        End Set
        Get
            Return _UMREL
        End Get
    End Property
    Public Property QAA() As Double
        Set(ByVal value As Double)
            _QAA = value
        End Set
        Get
            Return _QAA
        End Get
    End Property
    Public Property QEV() As Double
        Set(ByVal value As Double)
            _QEV = value
        End Set
        Get
            Return _QEV
        End Get
    End Property
    Public Property TUSAC_m() As Double
        Set(ByVal value As Double)
            _TUSAC_m = value
        End Set
        Get
            Return _TUSAC_m
        End Get
    End Property
    ''' <summary>
    ''' Indice is typed Integer. If late binding or Option Strict Off lets a Double reach this
    ''' setter, Visual Basic rounds it to the nearest integer, with halves going to the even
    ''' neighbour, so 2.5 becomes 2 and 3.5 becomes 4. A value outside the Integer range throws
    ''' OverflowException.
    ''' </summary>
    Public Property Indice() As Integer
        Set(ByVal value As Integer)
            _indice = value
        End Set
        Get
            Return _indice
        End Get
    End Property
    ''' <summary>
    ''' Refrigerante, Alimentazione and GammaDryer accept any string. No set of allowed values is
    ''' enforced here, and an unassigned one reads as Nothing, so callers comparing it should allow
    ''' for that.
    ''' </summary>
    Public Property Refrigerante() As String
        Set(ByVal value As String)
            _Refrigerante = value
        End Set
        Get
            Return _Refrigerante
        End Get
    End Property
    Public Property Alimentazione() As String
        Set(ByVal value As String)
            _Alimentazione = value
        End Set
        Get
            Return _Alimentazione
        End Get
    End Property
    Public Property GammaDryer() As String
        Set(ByVal value As String)
            _GammaDryer = value
        End Set
        Get
            Return _GammaDryer
        End Get
    End Property
#End Region
End Class
