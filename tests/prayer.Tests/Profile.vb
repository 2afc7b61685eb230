<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Points the program's profile at a new folder under the temporary folder, holding what SDF()
''' copies from the program's folder (the test host runs from elsewhere), so that each test
''' works on a fresh copy of the database.
''' </summary>
Module Profile
    Sub Fresh()
        ' As in the program, My's forms come into being before CreateObject (SDF) makes Mono
        ' look through the program's types, among them the location screen that can't load here.
        Dim forms = prayer.My.MyProject.Forms
        User_Profile_Path = Path.Combine(Path.GetTempPath(), "salaty-tests-" & Guid.NewGuid().ToString("N")) & "\"
        Dim program As String = AppDomain.CurrentDomain.BaseDirectory
        For Each folder In {"Athan_Phrases", "Bckgnds", "TXT", "MP3"}
            Directory.CreateDirectory(User_Profile_Path & folder)
        Next
        For Each item In {"salaty.sdf", "Prayer_Now.swf", "Athan_Phrases", "Bckgnds", "TXT", "MP3"}
            For Each file In If(item.Contains("."), {Path.Combine(program, item)}, Directory.GetFiles(Path.Combine(program, item)))
                IO.File.Copy(file, User_Profile_Path & file.Substring(program.Length))
            Next
        Next
        SDF(False)
    End Sub
End Module
