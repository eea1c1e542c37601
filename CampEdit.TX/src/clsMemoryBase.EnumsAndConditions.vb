' Declares numeric codes for channels, model types, mixers, switches, idle-up modes and rates, and
' builds cached views of transmitter conditions over this memory image. ConditionList keeps each
' header condition that is enabled and whose number appears in one of this memory's condition
' slots. Conditions turns each of those into a clone of this object whose condition area is filled
' from the matching 360-byte block of the main memory. Both lists are built on first access only,
' and later calls return the cached list whatever arguments they pass.
Imports Microsoft.VisualBasic.FileIO

#Region "Enums and Conditions"
Partial Public MustInherit Class clsMemoryBase
#Region "Enums"
    Enum Channel As Byte
        Aileron = 0
        Elevator = 1
        Throttle = 2
        Rudder = 3
        GearGyro = 4
        FlapPitch = 5
        Aux1 = 6
        Aux2 = 7
        Channel9 = 8
    End Enum
    Enum ChannelSide
        Right_Down = &H0
        Left_Up = &H1
    End Enum
    ''' <summary>
    ''' Every HELI_ member has bit &amp;H80 set and no other member does, so that bit alone
    ''' separates the two groups.
    ''' </summary>
    Enum ModelType
        ACRO = &H0
        GLID_1FLAP = &H1
        GLID_2FLAP = &H2
        GLID_2FLAP__C = &H3
        HELI_SWH1 = &H81
        HELI_SWH2 = &H82
        HELI_SWH4 = &H83
        HELI_SR__3 = &H84
        HELI_SN__3 = &H85
        HELI_SR__3s = &H86
    End Enum
    Enum SnapRollDirection
        Right_Up = &H0
        Left_Up = &H1
        Right_Down = &H2
        Left_Down = &H3
    End Enum
    ''' <summary>
    ''' Each member is a single bit, so several mixers combine into one integer; for example
    ''' Flaperon Or VTail gives 9.
    ''' </summary>
    Enum MixerType
        Flaperon = &H1
        AileronDiff = &H2
        Elevon = &H4
        VTail = &H8
        Ailvator = &H10
        Airbrake = &H20
        EleToFlp = &H40
        FlapTrim = &H80
        Butterfly = &H100
        AilToFlap = &H200
        ButterflyToEle = &H400
    End Enum
    Enum SwitchTypes
        Normal = &H0
        Aux = &H1
        Vr = &H2
        Mixer = &H3
    End Enum
    ''' <summary>
    ''' Uses the same numbers 0 to 7 as Channel for the first eight channels and adds extra surfaces
    ''' from 8 to 13.
    ''' </summary>
    Enum MixerChannel
        Aileron = 0
        Elevator = 1
        Throttle = 2
        Rudder = 3
        Gear__Gyro = 4
        Flap__Pitch = 5
        Aux1 = 6
        Aux2 = 7
        Aileron2 = 8
        Elevator2 = 9
        Rudder2 = 10
        Aileron3 = 11
        Aileron4 = 12
        Flap2 = 13
    End Enum
    Enum IdleUpName
        Normal = 0
        IdleUp1 = 1
        IdleUp2 = 2
        IdleUp3 = 3
        Inverted = 4
        Hold = 5
    End Enum
    Enum SnapRollSafetyOptions
        Free = 0
        Off = 1
        [On] = 2
    End Enum
    Enum RateValue
        Normal = 0
        DualRate = 1
        TripleRate = 2
    End Enum
#End Region

    Overridable Property G3_EleToFlpSwitch() As Byte
        Get
            Return If(btG3_EleToFlpSwitch > 0, Memory(btG3_EleToFlpSwitch), 0)
        End Get
        Set(ByVal value As Byte)
            If btG3_EleToFlpSwitch > -1 AndAlso btG3_EleToFlpSwitch > -1 Then Memory(btG3_EleToFlpSwitch) = value
        End Set
    End Property

    ''' <summary>
    ''' TXHeader and MainMemory are used only on the first call, when the cache is empty.
    ''' </summary>
    Public ReadOnly Property Conditions(ByVal TXHeader As clsTXHeaderBase, ByVal MainMemory As Byte()) As ArrayList
        Get
            If _Conditions Is Nothing Then
                Dim ConditionCopyMemory As clsMemoryBase
                _Conditions = New ArrayList
                For Each Condition As clsCondition In ConditionList(TXHeader)
                    ' Each condition gets its own clone, so writing into one condition's memory
                    ' leaves this object and the other conditions unchanged.
                    ConditionCopyMemory = Me.Clone
                    ' 360 equals the &H168 stride that clsCondition.CondAddress uses, so exactly
                    ' one condition block is copied into the clone at bt__CondName.
                    System.Buffer.BlockCopy(MainMemory, Condition.CondAddress, ConditionCopyMemory.Memory, bt__CondName, 360)
                    ' The condition number is the header entry's second byte, the same byte
                    ' ConditionList matched against the slot values.
                    ConditionCopyMemory.br__CondNumber = Condition.Bytes(1)
                    _Conditions.Add(ConditionCopyMemory)
                Next
            End If
            Return _Conditions
        End Get
    End Property

    Public ReadOnly Property ConditionList(ByVal TXHeader As clsTXHeaderBase) As ArrayList
        Get
            ' Returns Nothing when conditions do not apply or bt__CondPos is negative, and in that
            ' case builds no cache.
            If ConditionTX And bt__CondPos > -1 Then
                If _alConditionList Is Nothing Then
                    Dim PosByte As Integer
                    _alConditionList = New ArrayList
                    For Each Cond As clsCondition In TXHeader.ConditionList
                        If Cond.ConditionEnabled Then
                            ' Visits br__CondCount slots from bt__CondPos in steps of
                            ' br__CondOffset. For example, 4, 3 and 4 read 4, 8 and 12.
                            ' br__CondOffset must be positive.
                            For i As Int32 = bt__CondPos To bt__CondPos + br__CondOffset * (br__CondCount - 1) Step br__CondOffset
                                PosByte = Memory(i)
                                ' A zero slot byte never matches, and Exit For stops at the first
                                ' match, so each condition is added at most once and the order
                                ' follows the header's list.
                                If PosByte > 0 AndAlso PosByte = Cond.Bytes(1) Then
                                    _alConditionList.Add(Cond)
                                    Exit For
                                End If
                            Next i
                        End If
                    Next Cond
                End If
                Return _alConditionList
            End If
            Return Nothing
        End Get
    End Property

End Class

#End Region
