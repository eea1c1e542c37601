' Describes the T8UAFS memory layout as a variant of the T8UAP one. It keeps the parent's byte
' image, counts and model list, replaces the rate multipliers, adds four rate and expo offsets and
' three heli model types, and allows separate dual-rate values for non-heli models.
Option Explicit On
Option Strict On

<System.Serializable()> Public Class clsMemoryT8UAFS
    Inherits clsMemoryT8UAP

    Public Sub New()
        MyBase.New()
        ' The parent constructor already calls InitVariables, and that call dispatches to the
        ' override below, so these assignments run twice with the same result.
        InitVariables()
    End Sub

    ''' <summary>
    ''' Initialize variables which hold byte locations.
    ''' </summary>
    Public Overrides Sub InitVariables()
        ' The override does not call the T8UAP version, so its 0 and 2 multipliers are replaced
        ' here, not added to.
        brDualRateSideMult = 1
        brChannelRateMult = 4

        bt__NormalRateValue = &HC2
        bt__DualRateValue = &HC5
        bt__NormalExpoValue = &HCE
        bt__DualExpoValue = &HD1
    End Sub

    Public Overrides ReadOnly Property Notes() As String
        Get
            Return "Dual rates and expo values may be incorrect, glider routines incomplete"
        End Get
    End Property

    Public Overrides ReadOnly Property TXName() As String
        Get
            Return "T8UAFS"
        End Get
    End Property

    Public Overrides ReadOnly Property IDInfo() As Short
        Get
            Return &H402
        End Get
    End Property

    Public Overrides ReadOnly Property SupportedModelTypes() As clsModelTypeCollection
        Get
            Dim alModelTypes As clsModelTypeCollection = MyBase.SupportedModelTypes
            ' The base getter returns its one cached collection, so these adds change that shared
            ' object. They run only on a call where the collection does not yet report 131.
            If Not alModelTypes.Contains(131) Then
                alModelTypes.Add(New clsModelType("Heli SN 3", 133))
                alModelTypes.Add(New clsModelType("Heli SR 3", 132))
                alModelTypes.Add(New clsModelType("Heli SWH4", 131))
            End If
            Return alModelTypes
        End Get
    End Property

    Public Overrides ReadOnly Property DualRateDualValues() As Boolean
        Get
            ' The T8UAP parent always returns False; here separate dual values apply only when
            ' IsHeli() is false.
            Return Not IsHeli()
        End Get
    End Property

End Class
