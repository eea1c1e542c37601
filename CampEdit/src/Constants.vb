''' <summary>
''' Gives the position count of a transmitter switch or switch position; the Integer overload
''' narrows to a byte and defers to the enum overload.
''' </summary>
Module Constants
    Friend _bSetupOpened As Boolean = False
    Friend ShowImages As Boolean

    Friend Function SwitchPositions(ByVal Switch As Integer) As Integer
        Return SwitchPositions(CType(CByte(Switch), TX.Helper.SwitchType))
    End Function
    Friend Function SwitchPositions(ByVal Switch As TX.Helper.SwitchType) As Integer
        Select Case Switch
            Case TX.Helper.SwitchType.SWD, TX.Helper.SwitchType.SWH
                Return 3
            ' Cases are tried in order, so SWD and SWH take three even if numbered at or below
            ' SWB; other switches up to SWB by number take two.
            Case Is <= TX.Helper.SwitchType.SWB
                Return 2
            Case Else
                Return 0
        End Select
    End Function

    Friend Function SwitchPositionCount(ByVal Position As TX.Helper.SwitchPosition) As Integer
        Select Case Position
            Case TX.Helper.SwitchPosition.UP, TX.Helper.SwitchPosition.Up_or_Centre, TX.Helper.SwitchPosition.Centre, TX.Helper.SwitchPosition.DOWN
                Return 3
            Case Else
                Return 2
        End Select
    End Function

End Module
