<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Points the program's profile at a new folder under the temporary folder, holding what SDF()
''' copies from the program's folder (the test host runs from elsewhere), so that each test
''' works on a fresh copy of the database.
''' </summary>
Module Profile
    Sub Fresh()
        User_Profile_Path = Path.Combine(Path.GetTempPath(), "salaty-tests-" & Guid.NewGuid().ToString("N")) & "\"
        Dim program As String = AppDomain.CurrentDomain.BaseDirectory
        My.Computer.FileSystem.CreateDirectory(User_Profile_Path)
        For Each item In {"salaty.sdf", "Prayer_Now.swf"}
            File.Copy(Path.Combine(program, item), User_Profile_Path & item)
        Next
        For Each folder In {"Athan_Phrases", "Bckgnds", "TXT", "MP3"}
            My.Computer.FileSystem.CopyDirectory(Path.Combine(program, folder), User_Profile_Path & folder)
        Next
        SDF(False)
    End Sub
End Module
