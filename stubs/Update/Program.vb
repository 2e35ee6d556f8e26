' Update: stand-in for the vendor's updater, which the program looks for as Update.exe beside
' itself (Config.fileUpdate) before it offers a new version. The program never runs it; the
' build places it there so that the offer appears. Run by hand, it says what it is and ends.
Module Program
    Function Main() As Integer
        Console.WriteLine("Update.exe: a stand-in for the vendor's updater; it installs nothing.")
        Return 0
    End Function
End Module
