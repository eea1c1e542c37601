''' <summary>
''' Builds a fixed, in-memory change log and formats it as plain text. The constructor fills an
''' ArrayList with HistoryInfo entries, each holding a version label and its list of notes.
''' GetHistory walks that list in insertion order and writes each version line followed by its
''' notes, one per line, with a blank line after each entry. Nothing sorts the entries, so the order
''' of the Add calls is exactly the order of the output, newest first here.
''' </summary>
Class History

    ''' <summary>
    ''' Holds HistoryInfo objects only, because GetHistory casts every element to HistoryInfo and
    ''' any other type would throw when the loop reaches it.
    ''' </summary>
    Dim alHistory As New ArrayList
    Friend Sub New()
        ' Version labels are stored as plain text with a literal "*" and are never parsed or
        ' compared. The last six entries start with 1.0 yet are listed after the 0.0 ones, which
        ' shows that position in this list, not the label, decides the order.
        alHistory.Add(New HistoryInfo("0.0.2275.*", New String() {"Error on file compare fixed.", "Helpfile updated."}))
        alHistory.Add(New HistoryInfo("0.0.2274.*", New String() {"Timer issue fixed."}))
        alHistory.Add(New HistoryInfo("0.0.2273.*", New String() {"Demo mode added."}))
        alHistory.Add(New HistoryInfo("0.0.2272.*", New String() {"Module test displays in a new window."}))
        ' Each string in the array becomes its own output line, so a note split across a
        ' continuation stays a single line as long as it is one string.
        alHistory.Add(New HistoryInfo("0.0.2271.*", New String() {"Now uses WMI to detect when the USB interface is plugged in.", _
                        "Module test on detection added to options."}))
        alHistory.Add(New HistoryInfo("0.0.2270.*", New String() {"Routine added to detect interface and module changes whilst the program is running.", _
                "Module test routine added."}))
        alHistory.Add(New HistoryInfo("0.0.2269.*", New String() {"Interface LEDs now controlled by the program."}))
        alHistory.Add(New HistoryInfo("0.0.2268.*", New String() {"Registration restrictions removed.", "Dimax interface routines removed."}))
        alHistory.Add(New HistoryInfo("0.0.2267.*", New String() {"9Z Removed due to difficulties in decoding the memory map.", "Splash screen changed."}))
        alHistory.Add(New HistoryInfo("0.0.2266.*", New String() {"9Z conditions still proving difficult, condition list added but not quite correct.", "9Z Model names mapped."}))
        alHistory.Add(New HistoryInfo("0.0.2265.*", New String() {"Saving triple rate expo negative values fixed.", "9Z conditions and model names need mapping.", "9Z FNC Model settings completed."}))
        alHistory.Add(New HistoryInfo("0.0.2264.*", New String() {"9ZAP/ZHP started.", "Some controls changed eg. Throttle Cut to user controls.", "GY Gyro calculations corrected for Normal Mode."}))
        alHistory.Add(New HistoryInfo("0.0.2263.*", New String() {"Added 9CAP/9CHP.", "Added informative messages when converting transmitter types."}))
        alHistory.Add(New HistoryInfo("0.0.2262.*", New String() {"Added a popup name on graphs when mouse over a line.", _
                "Graph reset button changed to a drop down button and revert fixed.", _
                "Import routine now initialises the model first then adds any values from the file.", _
                "Added a routine to give each TX a feature weighting (for importing from other TXs)."}))
        alHistory.Add(New HistoryInfo("0.0.2261.*", New String() {"Fixed another error on opening the initial file.", "Changed load order to remove delay on launching the program."}))
        alHistory.Add(New HistoryInfo("0.0.2260.*", New String() {"Fixed error on opening the initial file.", "Drag drop saves file name in list.", "Model type conversion errors now set the value to 0 instead of throwing an error."}))
        alHistory.Add(New HistoryInfo("0.0.2259.*", New String() {"Glider print routines redone. Noted expo graphs are incorrect.", "PMix curve locations corrected.", _
                            "Import/Export/Reset modified for PMix curves."}))
        alHistory.Add(New HistoryInfo("0.0.2258.*", New String() {"Controls created for glider type 1,2 and 3.", _
                "Glider locations seperated from acro values.", _
                "MixerType enumerator expanded for glider mixes.", _
                "Model reset routine removed, now uses the import/export routine.", _
                "Import/export routine changed, only model type specific values saved.", _
                "Print routines now broken for gliders.", _
                "Acro mix locations rewriten."}))
        alHistory.Add(New HistoryInfo("0.0.2257.*", New String() {"Fixed Import/Export missing routines broken in 2256.", "Fixed start-up failure when using shell to open a file."}))
        alHistory.Add(New HistoryInfo("0.0.2256.*", New String() {"Added notes for transmitter types.", "Changed version number to reflect beta status.", "Added history to options."}))
        alHistory.Add(New HistoryInfo("1.0.2255.*", New String() {"Added graphs to print routines.", "Changed dual rate and expo routines."}))
        alHistory.Add(New HistoryInfo("1.0.2254.*", New String() {"New clickable graphs."}))
        alHistory.Add(New HistoryInfo("1.0.2253.*", New String() {"Added support for converting TX types (requires further testing)."}))
        alHistory.Add(New HistoryInfo("1.0.2252.*", New String() {"Changed Import/Export to use XML."}))
        alHistory.Add(New HistoryInfo("1.0.2251.*", New String() {"Added support for Hansen Hobbies USB Futaba interface."}))
        alHistory.Add(New HistoryInfo("1.0.2250.*", New String() {"Added support for Dimax USB i2c interface."}))

    End Sub

    ''' <summary>
    ''' Builds the result in the implicit function variable, which starts as Nothing. VB string
    ''' concatenation treats Nothing as empty. With an empty list nothing is appended, so the
    ''' function returns Nothing rather than "". For example, the entry "0.0.2274.*" with one note
    ''' adds "0.0.2274.*", a line break, "Timer issue fixed.", a line break, and then an empty line.
    ''' </summary>
    Friend Function GetHistory() As String
        If alHistory Is Nothing = False Then
            For Each HistoryInfo As HistoryInfo In alHistory
                GetHistory += HistoryInfo.Version & vbCrLf
                ' Each entry's Info must not be Nothing, because For Each over a Nothing array
                ' throws.
                For Each item As String In HistoryInfo.Info()
                    GetHistory += item & vbCrLf
                Next
                ' This also leaves a trailing blank line after the last entry.
                GetHistory += vbCrLf
            Next

        End If

    End Function
End Class

''' <summary>
''' Pairs one version label with its notes. The constructor stores the caller's array reference
''' itself, not a copy.
''' </summary>
Class HistoryInfo

    Private _Version As String
    Private _Info() As String


    Friend Sub New(ByVal Version As String, ByVal Info() As String)
        _Version = Version
        _Info = Info
    End Sub

    Friend Property Version() As String
        Get
            Return _Version
        End Get
        Set(ByVal value As String)
            _Version = value
        End Set
    End Property

    ''' <summary>
    ''' The getter hands out the stored array itself, so changing its elements changes what
    ''' GetHistory later prints.
    ''' </summary>
    Friend Property Info() As String()
        Get
            Return _Info
        End Get
        Set(ByVal value As String())
            _Info = value
        End Set
    End Property
End Class
