''' <summary>
''' Writes the service's four settings files into a new temporary folder, as its users ship them.
''' </summary>
Public Module ServiceFolder

    ''' <summary>
    ''' Each call builds a fresh folder from the arguments and returns its path. The defaults give a
    ''' service whose home page URL points at port 1, with the hits job at hour 23 and the index job
    ''' at 20. Tests override only the settings they exercise.
    ''' </summary>
    Public Function Create(Optional ByVal IndexMake As Boolean = True, Optional ByVal HomeUrl As String = "http://127.0.0.1:1/", _
            Optional ByVal ClearHitsTime As Integer = 23, Optional ByVal SaveReport As Boolean = True, _
            Optional ByVal VipTicket As Boolean = False, Optional ByVal VipTicketTime As Integer = 23, _
            Optional ByVal SqlHost As String = "127.0.0.1,14330", Optional ByVal IndexMakeTime As Integer = 20) As String
        ' The GUID in the name gives every call a folder of its own, so runs never share Log.txt,
        ' lock or settings files.
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "alvelin-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(Folder, "Config"))
        ' ZalvoNix.xml sits at the folder root, and its SoftPath points back at the folder itself.
        File.WriteAllText(Path.Combine(Folder, "ZalvoNix.xml"), "<ZalvoNix><SoftPath>" & Folder & "</SoftPath></ZalvoNix>")
        ' Booleans are lowercased because Boolean.ToString gives "True" or "False". RootUrl ends
        ' in "/" so that paths can be appended to it.
        File.WriteAllText(Path.Combine(Folder, "Config.xml"), "<Config><SqlClass>false</SqlClass><SqlHost>" & SqlHost & _
            "</SqlHost><SqlName>valtalor</SqlName><SqlPass>valtalor</SqlPass><SqlDataBase>valtalor</SqlDataBase>" & _
            "<VipTicket>" & VipTicket.ToString().ToLower() & "</VipTicket><VipTicketTime>" & VipTicketTime & "</VipTicketTime>" & _
            "<ClearHitsTime>" & ClearHitsTime & "</ClearHitsTime><SoftPath>" & Folder & "</SoftPath>" & _
            "<SaveReport>" & SaveReport.ToString().ToLower() & "</SaveReport><RootUrl>" & Folder & "/</RootUrl></Config>")
        ' SysInfo.Config and BookInfo.Config go in the Config subfolder, which must already exist
        ' from the CreateDirectory call above.
        File.WriteAllText(Path.Combine(Folder, "Config", "SysInfo.Config"), "<SysInfo><HomeUrl>" & HomeUrl & "</HomeUrl>" & _
            "<IndexMake>" & IndexMake.ToString().ToLower() & "</IndexMake><IndexName>index.html</IndexName>" & _
            "<IndexMakeTime>" & IndexMakeTime & "</IndexMakeTime></SysInfo>")
        ' These fixed ticket thresholds are the ones the monthly ticket test's expected counts are
        ' computed against.
        File.WriteAllText(Path.Combine(Folder, "Config", "BookInfo.Config"), _
            "<BookInfo><VipTicketMin>400</VipTicketMin><VipTicketGain>1000</VipTicketGain></BookInfo>")
        Return Folder
    End Function

End Module
