' Stand-in for the register of diagnosers (基本ＤＢ), which is the program's registration
' (licence) check and can't be had here. It always refuses: the list stays empty.
Partial Module M_Common
    Public Sub setEntryList()
        ReDim entryList(605)
    End Sub
End Module
