'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
Friend Class Words
    
    Public Sub New()
        MyBase.New
    End Sub
    
    '''<summary>
    '''  Looks up a localized string similar to Accel.
    '''</summary>
    Friend Shared ReadOnly Property Accel() As String
        Get
            Return Words.Keys.GetString("Accel")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Aileron.
    '''</summary>
    Friend Shared ReadOnly Property Aileron() As String
        Get
            Return Words.Keys.GetString("Aileron")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to AileronChannel.
    '''</summary>
    Friend Shared ReadOnly Property AileronChannel() As String
        Get
            Return Words.Keys.GetString("AileronChannel")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to ATL.
    '''</summary>
    Friend Shared ReadOnly Property ATL() As String
        Get
            Return Words.Keys.GetString("ATL")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to ATV.
    '''</summary>
    Friend Shared ReadOnly Property ATV() As String
        Get
            Return Words.Keys.GetString("ATV")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Aux.
    '''</summary>
    Friend Shared ReadOnly Property Aux() As String
        Get
            Return Words.Keys.GetString("Aux")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to AVC.
    '''</summary>
    Friend Shared ReadOnly Property AVC() As String
        Get
            Return Words.Keys.GetString("AVC")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Butterfly.
    '''</summary>
    Friend Shared ReadOnly Property Butterfly() As String
        Get
            Return Words.Keys.GetString("Butterfly")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to bytes.
    '''</summary>
    Friend Shared ReadOnly Property Bytes() As String
        Get
            Return Words.Keys.GetString("bytes")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Camber.
    '''</summary>
    Friend Shared ReadOnly Property Camber() As String
        Get
            Return Words.Keys.GetString("Camber")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Centre.
    '''</summary>
    Friend Shared ReadOnly Property Centre() As String
        Get
            Return Words.Keys.GetString("Centre")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Channel.
    '''</summary>
    Friend Shared ReadOnly Property Channel() As String
        Get
            Return Words.Keys.GetString("Channel")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Control.
    '''</summary>
    Friend Shared ReadOnly Property Control() As String
        Get
            Return Words.Keys.GetString("Control")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to CutSwitch.
    '''</summary>
    Friend Shared ReadOnly Property CutSwitch() As String
        Get
            Return Words.Keys.GetString("CutSwitch")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Delay.
    '''</summary>
    Friend Shared ReadOnly Property Delay() As String
        Get
            Return Words.Keys.GetString("Delay")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Differential.
    '''</summary>
    Friend Shared ReadOnly Property Differential() As String
        Get
            Return Words.Keys.GetString("Differential")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Direction.
    '''</summary>
    Friend Shared ReadOnly Property Direction() As String
        Get
            Return Words.Keys.GetString("Direction")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Disabled.
    '''</summary>
    Friend Shared ReadOnly Property Disabled() As String
        Get
            Return Words.Keys.GetString("Disabled")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Down.
    '''</summary>
    Friend Shared ReadOnly Property Down() As String
        Get
            Return Words.Keys.GetString("Down")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Dual.
    '''</summary>
    Friend Shared ReadOnly Property Dual() As String
        Get
            Return Words.Keys.GetString("Dual")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to DualRate.
    '''</summary>
    Friend Shared ReadOnly Property DualRate() As String
        Get
            Return Words.Keys.GetString("DualRate")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Elevator.
    '''</summary>
    Friend Shared ReadOnly Property Elevator() As String
        Get
            Return Words.Keys.GetString("Elevator")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to ENA.
    '''</summary>
    Friend Shared ReadOnly Property ENA() As String
        Get
            Return Words.Keys.GetString("ENA")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Enabled.
    '''</summary>
    Friend Shared ReadOnly Property Enabled() As String
        Get
            Return Words.Keys.GetString("Enabled")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Expo.
    '''</summary>
    Friend Shared ReadOnly Property Expo() As String
        Get
            Return Words.Keys.GetString("Expo")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Failsafe.
    '''</summary>
    Friend Shared ReadOnly Property Failsafe() As String
        Get
            Return Words.Keys.GetString("Failsafe")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Filename.
    '''</summary>
    Friend Shared ReadOnly Property Filename() As String
        Get
            Return Words.Keys.GetString("Filename")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Flap.
    '''</summary>
    Friend Shared ReadOnly Property Flap() As String
        Get
            Return Words.Keys.GetString("Flap")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Found.
    '''</summary>
    Friend Shared ReadOnly Property Found() As String
        Get
            Return Words.Keys.GetString("Found")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Free.
    '''</summary>
    Friend Shared ReadOnly Property Free() As String
        Get
            Return Words.Keys.GetString("Free")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Gear.
    '''</summary>
    Friend Shared ReadOnly Property Gear() As String
        Get
            Return Words.Keys.GetString("Gear")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Governor.
    '''</summary>
    Friend Shared ReadOnly Property Governor() As String
        Get
            Return Words.Keys.GetString("Governor")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Gyro.
    '''</summary>
    Friend Shared ReadOnly Property Gyro() As String
        Get
            Return Words.Keys.GetString("Gyro")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Hold.
    '''</summary>
    Friend Shared ReadOnly Property Hold() As String
        Get
            Return Words.Keys.GetString("Hold")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to HoverPitch.
    '''</summary>
    Friend Shared ReadOnly Property HoverPitch() As String
        Get
            Return Words.Keys.GetString("HoverPitch")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to HoverThrottle.
    '''</summary>
    Friend Shared ReadOnly Property HoverThrottle() As String
        Get
            Return Words.Keys.GetString("HoverThrottle")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Idle.
    '''</summary>
    Friend Shared ReadOnly Property Idle() As String
        Get
            Return Words.Keys.GetString("Idle")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to IdleDown.
    '''</summary>
    Friend Shared ReadOnly Property IdleDown() As String
        Get
            Return Words.Keys.GetString("IdleDown")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to IdleUp.
    '''</summary>
    Friend Shared ReadOnly Property IdleUp() As String
        Get
            Return Words.Keys.GetString("IdleUp")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to iFace.
    '''</summary>
    Friend Shared ReadOnly Property IFace() As String
        Get
            Return Words.Keys.GetString("iFace")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Info.
    '''</summary>
    Friend Shared ReadOnly Property Info() As String
        Get
            Return Words.Keys.GetString("Info")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to INH.
    '''</summary>
    Friend Shared ReadOnly Property INH() As String
        Get
            Return Words.Keys.GetString("INH")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Inverted.
    '''</summary>
    Friend Shared ReadOnly Property Inverted() As String
        Get
            Return Words.Keys.GetString("Inverted")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to IsOff.
    '''</summary>
    Friend Shared ReadOnly Property IsOff() As String
        Get
            Return Words.Keys.GetString("IsOff")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to IsOn.
    '''</summary>
    Friend Shared ReadOnly Property IsOn() As String
        Get
            Return Words.Keys.GetString("IsOn")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Left.
    '''</summary>
    Friend Shared ReadOnly Property Left() As String
        Get
            Return Words.Keys.GetString("Left")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to LeftDown.
    '''</summary>
    Friend Shared ReadOnly Property LeftDown() As String
        Get
            Return Words.Keys.GetString("LeftDown")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to LeftUp.
    '''</summary>
    Friend Shared ReadOnly Property LeftUp() As String
        Get
            Return Words.Keys.GetString("LeftUp")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Limit.
    '''</summary>
    Friend Shared ReadOnly Property Limit() As String
        Get
            Return Words.Keys.GetString("Limit")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Linear.
    '''</summary>
    Friend Shared ReadOnly Property Linear() As String
        Get
            Return Words.Keys.GetString("Linear")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Link.
    '''</summary>
    Friend Shared ReadOnly Property Link() As String
        Get
            Return Words.Keys.GetString("Link")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Manual.
    '''</summary>
    Friend Shared ReadOnly Property Manual() As String
        Get
            Return Words.Keys.GetString("Manual")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to MappedBy.
    '''</summary>
    Friend Shared ReadOnly Property MappedBy() As String
        Get
            Return Words.Keys.GetString("MappedBy")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Master.
    '''</summary>
    Friend Shared ReadOnly Property Master() As String
        Get
            Return Words.Keys.GetString("Master")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Memories.
    '''</summary>
    Friend Shared ReadOnly Property Memories() As String
        Get
            Return Words.Keys.GetString("Memories")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Memory.
    '''</summary>
    Friend Shared ReadOnly Property Memory() As String
        Get
            Return Words.Keys.GetString("Memory")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Mixer.
    '''</summary>
    Friend Shared ReadOnly Property Mixer() As String
        Get
            Return Words.Keys.GetString("Mixer")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Mode.
    '''</summary>
    Friend Shared ReadOnly Property Mode() As String
        Get
            Return Words.Keys.GetString("Mode")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Model.
    '''</summary>
    Friend Shared ReadOnly Property Model() As String
        Get
            Return Words.Keys.GetString("Model")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to ModelName.
    '''</summary>
    Friend Shared ReadOnly Property ModelName() As String
        Get
            Return Words.Keys.GetString("ModelName")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to ModelPosition.
    '''</summary>
    Friend Shared ReadOnly Property ModelPosition() As String
        Get
            Return Words.Keys.GetString("ModelPosition")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Modulation.
    '''</summary>
    Friend Shared ReadOnly Property Modulation() As String
        Get
            Return Words.Keys.GetString("Modulation")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to ModuleWord.
    '''</summary>
    Friend Shared ReadOnly Property ModuleWord() As String
        Get
            Return Words.Keys.GetString("ModuleWord")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Name.
    '''</summary>
    Friend Shared ReadOnly Property Name() As String
        Get
            Return Words.Keys.GetString("Name")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Needle.
    '''</summary>
    Friend Shared ReadOnly Property Needle() As String
        Get
            Return Words.Keys.GetString("Needle")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to NeedleMixure.
    '''</summary>
    Friend Shared ReadOnly Property NeedleMixure() As String
        Get
            Return Words.Keys.GetString("NeedleMixure")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to No.
    '''</summary>
    Friend Shared ReadOnly Property No() As String
        Get
            Return Words.Keys.GetString("No")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to None.
    '''</summary>
    Friend Shared ReadOnly Property None() As String
        Get
            Return Words.Keys.GetString("None")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Normal.
    '''</summary>
    Friend Shared ReadOnly Property Normal() As String
        Get
            Return Words.Keys.GetString("Normal")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Notes4TX.
    '''</summary>
    Friend Shared ReadOnly Property Notes4TX() As String
        Get
            Return Words.Keys.GetString("Notes4TX")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to NotFound.
    '''</summary>
    Friend Shared ReadOnly Property NotFound() As String
        Get
            Return Words.Keys.GetString("NotFound")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Offset.
    '''</summary>
    Friend Shared ReadOnly Property Offset() As String
        Get
            Return Words.Keys.GetString("Offset")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Pitch.
    '''</summary>
    Friend Shared ReadOnly Property Pitch() As String
        Get
            Return Words.Keys.GetString("Pitch")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to PitchCurve.
    '''</summary>
    Friend Shared ReadOnly Property PitchCurve() As String
        Get
            Return Words.Keys.GetString("PitchCurve")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Point.
    '''</summary>
    Friend Shared ReadOnly Property Point() As String
        Get
            Return Words.Keys.GetString("Point")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Position.
    '''</summary>
    Friend Shared ReadOnly Property Position() As String
        Get
            Return Words.Keys.GetString("Position")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Preset.
    '''</summary>
    Friend Shared ReadOnly Property Preset() As String
        Get
            Return Words.Keys.GetString("Preset")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to ProgCurveMix.
    '''</summary>
    Friend Shared ReadOnly Property ProgCurveMix() As String
        Get
            Return Words.Keys.GetString("ProgCurveMix")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to ProgMix.
    '''</summary>
    Friend Shared ReadOnly Property ProgMix() As String
        Get
            Return Words.Keys.GetString("ProgMix")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Range.
    '''</summary>
    Friend Shared ReadOnly Property Range() As String
        Get
            Return Words.Keys.GetString("Range")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Rate.
    '''</summary>
    Friend Shared ReadOnly Property Rate() As String
        Get
            Return Words.Keys.GetString("Rate")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Rates.
    '''</summary>
    Friend Shared ReadOnly Property Rates() As String
        Get
            Return Words.Keys.GetString("Rates")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Reverse.
    '''</summary>
    Friend Shared ReadOnly Property Reverse() As String
        Get
            Return Words.Keys.GetString("Reverse")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Revo.
    '''</summary>
    Friend Shared ReadOnly Property Revo() As String
        Get
            Return Words.Keys.GetString("Revo")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to RevoMix.
    '''</summary>
    Friend Shared ReadOnly Property RevoMix() As String
        Get
            Return Words.Keys.GetString("RevoMix")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Right.
    '''</summary>
    Friend Shared ReadOnly Property Right() As String
        Get
            Return Words.Keys.GetString("Right")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to RightDown.
    '''</summary>
    Friend Shared ReadOnly Property RightDown() As String
        Get
            Return Words.Keys.GetString("RightDown")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to RightUp.
    '''</summary>
    Friend Shared ReadOnly Property RightUp() As String
        Get
            Return Words.Keys.GetString("RightUp")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Rudder.
    '''</summary>
    Friend Shared ReadOnly Property Rudder() As String
        Get
            Return Words.Keys.GetString("Rudder")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Setting.
    '''</summary>
    Friend Shared ReadOnly Property Setting() As String
        Get
            Return Words.Keys.GetString("Setting")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Size.
    '''</summary>
    Friend Shared ReadOnly Property Size() As String
        Get
            Return Words.Keys.GetString("Size")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Slave.
    '''</summary>
    Friend Shared ReadOnly Property Slave() As String
        Get
            Return Words.Keys.GetString("Slave")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SnapRoll.
    '''</summary>
    Friend Shared ReadOnly Property SnapRoll() As String
        Get
            Return Words.Keys.GetString("SnapRoll")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SpeedOffset.
    '''</summary>
    Friend Shared ReadOnly Property SpeedOffset() As String
        Get
            Return Words.Keys.GetString("SpeedOffset")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Standard.
    '''</summary>
    Friend Shared ReadOnly Property Standard() As String
        Get
            Return Words.Keys.GetString("Standard")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to StartOffset.
    '''</summary>
    Friend Shared ReadOnly Property StartOffset() As String
        Get
            Return Words.Keys.GetString("StartOffset")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to StickPos.
    '''</summary>
    Friend Shared ReadOnly Property StickPos() As String
        Get
            Return Words.Keys.GetString("StickPos")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Subtrim.
    '''</summary>
    Friend Shared ReadOnly Property Subtrim() As String
        Get
            Return Words.Keys.GetString("Subtrim")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to subtype.
    '''</summary>
    Friend Shared ReadOnly Property Subtype() As String
        Get
            Return Words.Keys.GetString("subtype")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Swash2Throttle.
    '''</summary>
    Friend Shared ReadOnly Property Swash2Throttle() As String
        Get
            Return Words.Keys.GetString("Swash2Throttle")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to SwashAFR.
    '''</summary>
    Friend Shared ReadOnly Property SwashAFR() As String
        Get
            Return Words.Keys.GetString("SwashAFR")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Switch.
    '''</summary>
    Friend Shared ReadOnly Property Switch() As String
        Get
            Return Words.Keys.GetString("Switch")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Throttle.
    '''</summary>
    Friend Shared ReadOnly Property Throttle() As String
        Get
            Return Words.Keys.GetString("Throttle")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to ThrottleCurve.
    '''</summary>
    Friend Shared ReadOnly Property ThrottleCurve() As String
        Get
            Return Words.Keys.GetString("ThrottleCurve")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to ThrottleCut.
    '''</summary>
    Friend Shared ReadOnly Property ThrottleCut() As String
        Get
            Return Words.Keys.GetString("ThrottleCut")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to ThrottleDelay.
    '''</summary>
    Friend Shared ReadOnly Property ThrottleDelay() As String
        Get
            Return Words.Keys.GetString("ThrottleDelay")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to ThrottleHold.
    '''</summary>
    Friend Shared ReadOnly Property ThrottleHold() As String
        Get
            Return Words.Keys.GetString("ThrottleHold")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to ThrottleStick.
    '''</summary>
    Friend Shared ReadOnly Property ThrottleStick() As String
        Get
            Return Words.Keys.GetString("ThrottleStick")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Time.
    '''</summary>
    Friend Shared ReadOnly Property Time() As String
        Get
            Return Words.Keys.GetString("Time")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Timer.
    '''</summary>
    Friend Shared ReadOnly Property Timer() As String
        Get
            Return Words.Keys.GetString("Timer")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Trim.
    '''</summary>
    Friend Shared ReadOnly Property Trim() As String
        Get
            Return Words.Keys.GetString("Trim")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TrimStep.
    '''</summary>
    Friend Shared ReadOnly Property TrimStep() As String
        Get
            Return Words.Keys.GetString("TrimStep")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Triple.
    '''</summary>
    Friend Shared ReadOnly Property Triple() As String
        Get
            Return Words.Keys.GetString("Triple")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TripleRate.
    '''</summary>
    Friend Shared ReadOnly Property TripleRate() As String
        Get
            Return Words.Keys.GetString("TripleRate")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TXSubType.
    '''</summary>
    Friend Shared ReadOnly Property TXSubType() As String
        Get
            Return Words.Keys.GetString("TXSubType")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to TXType.
    '''</summary>
    Friend Shared ReadOnly Property TXType() As String
        Get
            Return Words.Keys.GetString("TXType")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Type.
    '''</summary>
    Friend Shared ReadOnly Property Type() As String
        Get
            Return Words.Keys.GetString("Type")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Up.
    '''</summary>
    Friend Shared ReadOnly Property Up() As String
        Get
            Return Words.Keys.GetString("Up")
        End Get
    End Property
    
    '''<summary>
    '''  Looks up a localized string similar to Value.
    '''</summary>
    Friend Shared ReadOnly Property Value() As String
        Get
            Return Words.Keys.GetString("Value")
        End Get
    End Property
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized string IDs, etc.
    '''</summary>
    Friend Class Keys
        
        '''<summary>
        '''  Looks up a localized string ID similar to Accel.
        '''</summary>
        Friend Const Accel As String = "Accel"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Aileron.
        '''</summary>
        Friend Const Aileron As String = "Aileron"
        
        '''<summary>
        '''  Looks up a localized string ID similar to AileronChannel.
        '''</summary>
        Friend Const AileronChannel As String = "AileronChannel"
        
        '''<summary>
        '''  Looks up a localized string ID similar to ATL.
        '''</summary>
        Friend Const ATL As String = "ATL"
        
        '''<summary>
        '''  Looks up a localized string ID similar to ATV.
        '''</summary>
        Friend Const ATV As String = "ATV"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Aux.
        '''</summary>
        Friend Const Aux As String = "Aux"
        
        '''<summary>
        '''  Looks up a localized string ID similar to AVC.
        '''</summary>
        Friend Const AVC As String = "AVC"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Butterfly.
        '''</summary>
        Friend Const Butterfly As String = "Butterfly"
        
        '''<summary>
        '''  Looks up a localized string ID similar to bytes.
        '''</summary>
        Friend Const Bytes As String = "bytes"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Camber.
        '''</summary>
        Friend Const Camber As String = "Camber"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Centre.
        '''</summary>
        Friend Const Centre As String = "Centre"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Channel.
        '''</summary>
        Friend Const Channel As String = "Channel"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Control.
        '''</summary>
        Friend Const Control As String = "Control"
        
        '''<summary>
        '''  Looks up a localized string ID similar to CutSwitch.
        '''</summary>
        Friend Const CutSwitch As String = "CutSwitch"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Delay.
        '''</summary>
        Friend Const Delay As String = "Delay"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Differential.
        '''</summary>
        Friend Const Differential As String = "Differential"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Direction.
        '''</summary>
        Friend Const Direction As String = "Direction"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Disabled.
        '''</summary>
        Friend Const Disabled As String = "Disabled"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Down.
        '''</summary>
        Friend Const Down As String = "Down"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Dual.
        '''</summary>
        Friend Const Dual As String = "Dual"
        
        '''<summary>
        '''  Looks up a localized string ID similar to DualRate.
        '''</summary>
        Friend Const DualRate As String = "DualRate"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Elevator.
        '''</summary>
        Friend Const Elevator As String = "Elevator"
        
        '''<summary>
        '''  Looks up a localized string ID similar to ENA.
        '''</summary>
        Friend Const ENA As String = "ENA"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Enabled.
        '''</summary>
        Friend Const Enabled As String = "Enabled"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Expo.
        '''</summary>
        Friend Const Expo As String = "Expo"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Failsafe.
        '''</summary>
        Friend Const Failsafe As String = "Failsafe"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Filename.
        '''</summary>
        Friend Const Filename As String = "Filename"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Flap.
        '''</summary>
        Friend Const Flap As String = "Flap"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Found.
        '''</summary>
        Friend Const Found As String = "Found"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Free.
        '''</summary>
        Friend Const Free As String = "Free"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Gear.
        '''</summary>
        Friend Const Gear As String = "Gear"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Governor.
        '''</summary>
        Friend Const Governor As String = "Governor"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Gyro.
        '''</summary>
        Friend Const Gyro As String = "Gyro"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Hold.
        '''</summary>
        Friend Const Hold As String = "Hold"
        
        '''<summary>
        '''  Looks up a localized string ID similar to HoverPitch.
        '''</summary>
        Friend Const HoverPitch As String = "HoverPitch"
        
        '''<summary>
        '''  Looks up a localized string ID similar to HoverThrottle.
        '''</summary>
        Friend Const HoverThrottle As String = "HoverThrottle"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Idle.
        '''</summary>
        Friend Const Idle As String = "Idle"
        
        '''<summary>
        '''  Looks up a localized string ID similar to IdleDown.
        '''</summary>
        Friend Const IdleDown As String = "IdleDown"
        
        '''<summary>
        '''  Looks up a localized string ID similar to IdleUp.
        '''</summary>
        Friend Const IdleUp As String = "IdleUp"
        
        '''<summary>
        '''  Looks up a localized string ID similar to iFace.
        '''</summary>
        Friend Const IFace As String = "iFace"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Info.
        '''</summary>
        Friend Const Info As String = "Info"
        
        '''<summary>
        '''  Looks up a localized string ID similar to INH.
        '''</summary>
        Friend Const INH As String = "INH"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Inverted.
        '''</summary>
        Friend Const Inverted As String = "Inverted"
        
        '''<summary>
        '''  Looks up a localized string ID similar to IsOff.
        '''</summary>
        Friend Const IsOff As String = "IsOff"
        
        '''<summary>
        '''  Looks up a localized string ID similar to IsOn.
        '''</summary>
        Friend Const IsOn As String = "IsOn"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Left.
        '''</summary>
        Friend Const Left As String = "Left"
        
        '''<summary>
        '''  Looks up a localized string ID similar to LeftDown.
        '''</summary>
        Friend Const LeftDown As String = "LeftDown"
        
        '''<summary>
        '''  Looks up a localized string ID similar to LeftUp.
        '''</summary>
        Friend Const LeftUp As String = "LeftUp"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Limit.
        '''</summary>
        Friend Const Limit As String = "Limit"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Linear.
        '''</summary>
        Friend Const Linear As String = "Linear"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Link.
        '''</summary>
        Friend Const Link As String = "Link"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Manual.
        '''</summary>
        Friend Const Manual As String = "Manual"
        
        '''<summary>
        '''  Looks up a localized string ID similar to MappedBy.
        '''</summary>
        Friend Const MappedBy As String = "MappedBy"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Master.
        '''</summary>
        Friend Const Master As String = "Master"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Memories.
        '''</summary>
        Friend Const Memories As String = "Memories"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Memory.
        '''</summary>
        Friend Const Memory As String = "Memory"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Mixer.
        '''</summary>
        Friend Const Mixer As String = "Mixer"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Mode.
        '''</summary>
        Friend Const Mode As String = "Mode"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Model.
        '''</summary>
        Friend Const Model As String = "Model"
        
        '''<summary>
        '''  Looks up a localized string ID similar to ModelName.
        '''</summary>
        Friend Const ModelName As String = "ModelName"
        
        '''<summary>
        '''  Looks up a localized string ID similar to ModelPosition.
        '''</summary>
        Friend Const ModelPosition As String = "ModelPosition"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Modulation.
        '''</summary>
        Friend Const Modulation As String = "Modulation"
        
        '''<summary>
        '''  Looks up a localized string ID similar to ModuleWord.
        '''</summary>
        Friend Const ModuleWord As String = "ModuleWord"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Name.
        '''</summary>
        Friend Const Name As String = "Name"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Needle.
        '''</summary>
        Friend Const Needle As String = "Needle"
        
        '''<summary>
        '''  Looks up a localized string ID similar to NeedleMixure.
        '''</summary>
        Friend Const NeedleMixure As String = "NeedleMixure"
        
        '''<summary>
        '''  Looks up a localized string ID similar to No.
        '''</summary>
        Friend Const No As String = "No"
        
        '''<summary>
        '''  Looks up a localized string ID similar to None.
        '''</summary>
        Friend Const None As String = "None"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Normal.
        '''</summary>
        Friend Const Normal As String = "Normal"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Notes4TX.
        '''</summary>
        Friend Const Notes4TX As String = "Notes4TX"
        
        '''<summary>
        '''  Looks up a localized string ID similar to NotFound.
        '''</summary>
        Friend Const NotFound As String = "NotFound"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Offset.
        '''</summary>
        Friend Const Offset As String = "Offset"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Pitch.
        '''</summary>
        Friend Const Pitch As String = "Pitch"
        
        '''<summary>
        '''  Looks up a localized string ID similar to PitchCurve.
        '''</summary>
        Friend Const PitchCurve As String = "PitchCurve"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Point.
        '''</summary>
        Friend Const Point As String = "Point"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Position.
        '''</summary>
        Friend Const Position As String = "Position"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Preset.
        '''</summary>
        Friend Const Preset As String = "Preset"
        
        '''<summary>
        '''  Looks up a localized string ID similar to ProgCurveMix.
        '''</summary>
        Friend Const ProgCurveMix As String = "ProgCurveMix"
        
        '''<summary>
        '''  Looks up a localized string ID similar to ProgMix.
        '''</summary>
        Friend Const ProgMix As String = "ProgMix"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Range.
        '''</summary>
        Friend Const Range As String = "Range"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Rate.
        '''</summary>
        Friend Const Rate As String = "Rate"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Rates.
        '''</summary>
        Friend Const Rates As String = "Rates"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Reverse.
        '''</summary>
        Friend Const Reverse As String = "Reverse"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Revo.
        '''</summary>
        Friend Const Revo As String = "Revo"
        
        '''<summary>
        '''  Looks up a localized string ID similar to RevoMix.
        '''</summary>
        Friend Const RevoMix As String = "RevoMix"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Right.
        '''</summary>
        Friend Const Right As String = "Right"
        
        '''<summary>
        '''  Looks up a localized string ID similar to RightDown.
        '''</summary>
        Friend Const RightDown As String = "RightDown"
        
        '''<summary>
        '''  Looks up a localized string ID similar to RightUp.
        '''</summary>
        Friend Const RightUp As String = "RightUp"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Rudder.
        '''</summary>
        Friend Const Rudder As String = "Rudder"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Setting.
        '''</summary>
        Friend Const Setting As String = "Setting"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Size.
        '''</summary>
        Friend Const Size As String = "Size"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Slave.
        '''</summary>
        Friend Const Slave As String = "Slave"
        
        '''<summary>
        '''  Looks up a localized string ID similar to SnapRoll.
        '''</summary>
        Friend Const SnapRoll As String = "SnapRoll"
        
        '''<summary>
        '''  Looks up a localized string ID similar to SpeedOffset.
        '''</summary>
        Friend Const SpeedOffset As String = "SpeedOffset"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Standard.
        '''</summary>
        Friend Const Standard As String = "Standard"
        
        '''<summary>
        '''  Looks up a localized string ID similar to StartOffset.
        '''</summary>
        Friend Const StartOffset As String = "StartOffset"
        
        '''<summary>
        '''  Looks up a localized string ID similar to StickPos.
        '''</summary>
        Friend Const StickPos As String = "StickPos"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Subtrim.
        '''</summary>
        Friend Const Subtrim As String = "Subtrim"
        
        '''<summary>
        '''  Looks up a localized string ID similar to subtype.
        '''</summary>
        Friend Const Subtype As String = "subtype"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Swash2Throttle.
        '''</summary>
        Friend Const Swash2Throttle As String = "Swash2Throttle"
        
        '''<summary>
        '''  Looks up a localized string ID similar to SwashAFR.
        '''</summary>
        Friend Const SwashAFR As String = "SwashAFR"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Switch.
        '''</summary>
        Friend Const Switch As String = "Switch"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Throttle.
        '''</summary>
        Friend Const Throttle As String = "Throttle"
        
        '''<summary>
        '''  Looks up a localized string ID similar to ThrottleCurve.
        '''</summary>
        Friend Const ThrottleCurve As String = "ThrottleCurve"
        
        '''<summary>
        '''  Looks up a localized string ID similar to ThrottleCut.
        '''</summary>
        Friend Const ThrottleCut As String = "ThrottleCut"
        
        '''<summary>
        '''  Looks up a localized string ID similar to ThrottleDelay.
        '''</summary>
        Friend Const ThrottleDelay As String = "ThrottleDelay"
        
        '''<summary>
        '''  Looks up a localized string ID similar to ThrottleHold.
        '''</summary>
        Friend Const ThrottleHold As String = "ThrottleHold"
        
        '''<summary>
        '''  Looks up a localized string ID similar to ThrottleStick.
        '''</summary>
        Friend Const ThrottleStick As String = "ThrottleStick"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Time.
        '''</summary>
        Friend Const Time As String = "Time"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Timer.
        '''</summary>
        Friend Const Timer As String = "Timer"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Trim.
        '''</summary>
        Friend Const Trim As String = "Trim"
        
        '''<summary>
        '''  Looks up a localized string ID similar to TrimStep.
        '''</summary>
        Friend Const TrimStep As String = "TrimStep"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Triple.
        '''</summary>
        Friend Const Triple As String = "Triple"
        
        '''<summary>
        '''  Looks up a localized string ID similar to TripleRate.
        '''</summary>
        Friend Const TripleRate As String = "TripleRate"
        
        '''<summary>
        '''  Looks up a localized string ID similar to TXSubType.
        '''</summary>
        Friend Const TXSubType As String = "TXSubType"
        
        '''<summary>
        '''  Looks up a localized string ID similar to TXType.
        '''</summary>
        Friend Const TXType As String = "TXType"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Type.
        '''</summary>
        Friend Const Type As String = "Type"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Up.
        '''</summary>
        Friend Const Up As String = "Up"
        
        '''<summary>
        '''  Looks up a localized string ID similar to Value.
        '''</summary>
        Friend Const Value As String = "Value"
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(GetType(Words))
        
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Looks up a localized string by its key.
        '''</summary>
        Friend Shared Function GetString(ByVal key As String) As String
            Return resourceMan.GetString(key, Resources.CultureInfo)
        End Function
        
        '''<summary>
        '''  Looks up a localized string by its key and formats it with the given arguments.
        '''</summary>
        Friend Shared Function GetString(ByVal key As String, ByVal args() As Object) As String
            Dim value As String = resourceMan.GetString(key, Resources.CultureInfo)
            value = String.Format(value, args)
            Return value
        End Function
    End Class
End Class
