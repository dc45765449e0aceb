' Members MDIMain's code calls and no file held.
Partial Class MDIMain

    ''' <summary>The key MDIMain hands to the licence library Trial.dll (Windows only, not to be had
    ''' here), whose value no file holds: left empty.</summary>
    Private Const kLibraryKey As String = ""

End Class
