<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Points the program's profile at a new, empty folder under the temporary folder and lets SDF()
''' fill it, so that each test works on a fresh copy of the database.
''' </summary>
Module Profile
    Sub Fresh()
        ' Mono hands every worker's result to the thread that made the first control, so that
        ' must be the UI thread. The program's module, with its labels, comes into being when
        ' Renew is compiled, so Renew is compiled there.
        If Threading.Thread.CurrentThread Is Ui Then Renew() Else OnUi(AddressOf Renew)
    End Sub

    Private Placed As Boolean

    Private Sub Renew()
        ' As in the program, My's forms come into being before CreateObject (SDF) makes Mono
        ' look through the program's types, among them the location screen that can't load here.
        Dim forms = prayer.My.MyProject.Forms
        ' SDF copies from the program's folder, which for the tests is the test host's: the
        ' program's files go there once, as the build puts them beside prayer.exe.
        If Not Placed Then
            Dim program As String = Path.GetDirectoryName(GetType(Profile).Assembly.Location)
            For Each item In {"salaty.sdf", "Prayer_Now.swf", "Athan_Phrases", "Bckgnds", "TXT", "MP3"}
                If item.Contains(".") Then
                    IO.File.Copy(Path.Combine(program, item), Path.Combine(Application.StartupPath, item), True)
                Else
                    My.Computer.FileSystem.CopyDirectory(Path.Combine(program, item), Path.Combine(Application.StartupPath, item), True)
                End If
            Next
            Placed = True
        End If
        User_Profile_Path = Path.Combine(Path.GetTempPath(), "salaty-tests-" & Guid.NewGuid().ToString("N")) & "\"
        SDF(False)
    End Sub

    ' Mono's forms answer only the thread that made them, so every test works on this one.
    Private ReadOnly Work As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly Ui As Threading.Thread = StartUi()

    Private Function StartUi() As Threading.Thread
        Dim thread As New Threading.Thread(Sub()
                                               For Each item In Work.GetConsumingEnumerable()
                                                   item()
                                               Next
                                      End Sub) With {.IsBackground = True}
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        Return thread
    End Function

    Sub OnUi(ByVal body As Action)
        Dim failure As Exception = Nothing
        Using done As New Threading.ManualResetEventSlim()
            Work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub
End Module
