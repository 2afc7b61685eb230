' Lets the user pick a location and shows the matching prayer times and a static map. Load fills
' the country grid and the method combo, then selects the stored country and city. A location can
' come from a grid click, from Search (geocoding the search text), or from an IP lookup on
' BackgroundWorker1; the IP lookup fills the search box and then runs Search when the worker
' completes. Any change to latitude, longitude, offset or method recalculates today's times.
' Search may insert an unknown city into Cities, and Save writes the choices to the settings
' table. Start_Timer_Notifier is cleared while the form is open.
Imports System.Net
Imports Newtonsoft.Json.Linq
Imports System.ComponentModel
Public Class Settings_Location_Form
    ''' <summary>
    ''' One WPF Image is reused for every map: Change_Map attaches it to ehImageHost and only swaps
    ''' its Source.
    ''' </summary>
    Dim ehImage As New System.Windows.Controls.Image
    Private Sub Settings_Location_Form_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Sets again the flag that Load cleared, so the notifier timer may run after the form
        ' closes.
        Start_Timer_Notifier = True
    End Sub
    Private Sub Settings_Location_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Start_Timer_Notifier = False
            SDF(False)

            ' Countries are ordered by Country_ID so that grid row index equals Country_ID - 1.
            ' Change_Current_Row depends on this when it selects row Country_ID - 1, so the IDs
            ' must run 1, 2, 3 without gaps.
            DoQuery("Countries", " Select Country_Name AS Name , Country_Code AS Code  From Countries Order By Country_ID ", Nothing, True)
            Countries_DGV.DataSource = DS.Tables("Countries")

            'Fill Comboe box with Methods names
            DoQuery("Methods", Nothing, Nothing, False)
            ' Combo indexes follow the row order of Methods. SelectedIndex is what gets saved as
            ' Method and passed to setCalcMethod, so index and method number must match.
            For Each item In DS.Tables("Methods").Rows
                Methods_CmbBx.Items.Add(item.item("Name"))
            Next

            'قم بتحديد المدينة والبلد الحالي
            Country_TxtBx.Text = DoQuery("settings", " Where Name='Country_Code' ", "Value", False)
            City_TxtBx.Text = DoQuery("settings", " Where Name='City_Name' ", "Value", False)
            ' Must run after the combo is filled, because Change_Current_Row sets
            ' Methods_CmbBx.SelectedIndex.
            Change_Current_Row(Country_TxtBx.Text, City_TxtBx.Text)

            ToolTip1.Show("اضغط هنا لتحديد المكان تلقائي", Auto_Locate_Btn)
            Search_TxtBx.AutoCompleteMode = AutoCompleteMode.Suggest

        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub

    Private Sub Search_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Search_Btn.Click
        Search()
    End Sub

    ''' <summary>
    ''' Geocodes the search text. The first address component becomes the city. The country is the
    ''' last component, but trailing numeric components are skipped. For example, with components
    ''' [Giza, …, EG, 12511], I = 4 and J = 1 reads "12511", which is numeric. J then becomes 2,
    ''' "EG" is read, and the country is EG.
    ''' </summary>
    Sub Search()
        Try
            Dim geoRequest As New Google.Api.Maps.Service.Geocoding.GeocodingRequest()
            geoRequest.Address = Search_TxtBx.Text
            geoRequest.Sensor = "true"
            Dim geoResponse As Google.Api.Maps.Service.Geocoding.GeocodingResponse
            geoResponse = Google.Api.Maps.Service.Geocoding.GeocodingService.GetResponse(geoRequest)
            ' ServiceResponse is compared by numeric value, so Ok means 1. Results.Single throws
            ' InvalidOperationException when the geocoder returns zero or several results. That
            ' exception is caught below and shows the address-format hint.
            If geoResponse.Status = (ServiceResponse.Ok) Then
                City_TxtBx.Text = geoResponse.Results.Single.Components(0).ShortName
                Dim I As Integer = geoResponse.Results.Single.Components.Count
                Dim J As Integer = 1
                ' Only the Boolean result of TryParse is used; the parsed number is thrown away.
                If Integer.TryParse(geoResponse.Results.Single.Components(I - J).ShortName, 0) Then
                    Do While True

                        If Integer.TryParse(geoResponse.Results.Single.Components(I - J).ShortName, 0) = False Then
                            Country_TxtBx.Text = geoResponse.Results.Single.Components(I - J).ShortName
                            Exit Do
                        End If
                        J = J + 1
                        ' Stops the backward scan before it reaches Components(0), which is
                        ' already used as the city.
                        If J = I - 1 Then
                            Exit Do
                        End If
                    Loop
                Else
                    Country_TxtBx.Text = geoResponse.Results.Single.Components(I - J).ShortName
                End If

                ' Here DoQuery is compared with False, so with no column name it acts as a "rows
                ' found" test.
                If DoQuery("Cities", " Where Country_Code='" & Sql_Text(Country_TxtBx.Text) & "' And City_Name='" & Sql_Text(City_TxtBx.Text) & "'", Nothing, False) = False Then
                    If MsgBox("هذه المدينة غير مسجلة...هل تريد تسجيلها ؟", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Dim St_La, St_Lo, Tz_Query As String
                        Dim Tz_Offset As Double
                        Dim jo As JObject

                        St_La = geoResponse.Results.Single.Geometry.Location.Latitude.ToString()
                        St_Lo = geoResponse.Results.Single.Geometry.Location.Longitude.ToString()
                        ' The timezone service needs a Unix timestamp in seconds, taken as the
                        ' current UTC time minus 1970-01-01.
                        Dim TS As TimeSpan = DateTime.UtcNow - New DateTime(1970, 1, 1, 0, 0, 0)
                        Dim Timestamp As Integer = TS.TotalSeconds


                        Tz_Query = "https://maps.googleapis.com/maps/api/timezone/json?location=" & St_La & "," & St_Lo _
                        & "&timestamp=" & Timestamp _
                        & "&key=YOUR_API_KEY"

                        jo = JObject.Parse(readWEBJSON(Tz_Query))
                        ' rawOffset is given in seconds and is divided into hours. For example,
                        ' 7200 gives 2 and 19800 gives 5.5.
                        Tz_Offset = CType(jo.SelectToken("rawOffset").ToString(), Double) / 3600
                        Dim City_ID As Object = Nothing

                        ' The new ID is the country's current city count plus one. For example, 12
                        ' cities give 13. If no rows are found, City_ID stays Nothing, and Nothing
                        ' + 1 is 1 for the first city.
                        If DoQuery("cities", " Where Country_Code='" & Sql_Text(Country_TxtBx.Text) & "' ", Nothing, False) Then
                            City_ID = DS.Tables("cities").Rows.Count
                        End If
                        Dim myQuery As String
                        myQuery = "  INSERT INTO Cities (" _
                                    & "City_Name" _
                                    & ",City_ID" _
                                    & ",Lo" _
                                    & ",La" _
                                    & " ,Tz" _
                                    & ",Country_Code" _
                                    & ") VALUES  (" _
                                    & "N'" & Sql_Text(City_TxtBx.Text) _
                                    & "', '" & City_ID + 1 _
                                    & "',N'" & St_Lo _
                                    & "',N'" & St_La _
                                    & "',N'" & Tz_Offset _
                                    & "',N'" & Sql_Text(Country_TxtBx.Text) _
                                 & "')"
                        Dim Result = ExecuteQuery(myQuery)
                        If Result Then
                            MsgBox("تم تسجيل المدينة بنجاح")
                        End If
                    End If
                End If
                ' Reloads the grids so a newly inserted city can be selected. The exact geocoded
                ' point then replaces the coordinates from the stored row.
                Change_Current_Row(Country_TxtBx.Text, City_TxtBx.Text)
                La_TxtBx.Text = geoResponse.Results.Single.Geometry.Location.Latitude.ToString()
                Lo_TxtBx.Text = geoResponse.Results.Single.Geometry.Location.Longitude.ToString()
                Change_Map(La_TxtBx.Text, Lo_TxtBx.Text)

            Else
                MsgBox("أدخل المدينة بالصيغة التالية لضمان جودة البحث" & vbNewLine & " المدينة / الحى / الشارع")
            End If

        Catch ex As InvalidOperationException
            MessageBox.Show("أدخل المدينة بالصيغة التالية لضمان جودة البحث" & vbNewLine & " المدينة / الحى / الشارع")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    'Change Datagridview current row to the selectedd row 
    Private Sub Change_Current_Row(ByVal Country_Code, ByVal City_Name)
        Try
            DoQuery("Countries", " Select Country_Name AS Name , Country_Code AS Code  From Countries Order By Country_ID ", Nothing, True)
            Countries_DGV.DataSource = DS.Tables("Countries")

            'وضع اجراء لتحريك المؤشر الى البلد الحالي
            Dim Current_Country_ID As Object = DoQuery("Countries", "  Select Country_ID ,Method From Countries  Where Country_Code='" & Sql_Text(Country_Code) & "'", "Country_ID", True)
            '------------------------------------------------------------------------
            Countries_DGV.Rows(Current_Country_ID - 1).Selected = True
            Countries_DGV.CurrentCell = Countries_DGV.Rows(Current_Country_ID - 1).Cells(0)
            Methods_CmbBx.SelectedIndex = DS.Tables("Countries").Rows(0)("Method")

            DoQuery("Cities", " Select City_Name,City_ID,Lo,La ,Tz  From Cities Where Country_Code='" & Sql_Text(Country_Code) & "' ", Nothing, True)
            Cities_DGV.DataSource = DS.Tables("Cities")

            Dim current_City_ID = DoQuery("Cities", " Select City_Name,City_ID,Lo,La ,Tz  From Cities Where Country_Code='" & Sql_Text(Country_Code) & "' And City_Name='" & Sql_Text(City_Name) & "' order by City_Name", "City_ID", True)
            La_TxtBx.Text = DS.Tables("Cities").Rows(0)("La")
            Lo_TxtBx.Text = DS.Tables("Cities").Rows(0)("Lo")
            Change_Map(La_TxtBx.Text, Lo_TxtBx.Text)

            ' Stored Tz values may use the Unicode minus "−", which Double conversion does not
            ' accept, so it is swapped for an ASCII hyphen first.
            Offset_TxtBx.Text = Offset_Fn(Replace(DS.Tables("Cities").Rows(0)("Tz"), "−", "-"))
            ' Setting the checkbox fires Summer_ChkBx_CheckedChanged. For example, if the box is
            ' unchecked and Tz is "2", the offset is first 2. Checking the box then runs the
            ' handler, which makes it 3. If the box was already checked, the offset is already 3
            ' and does not change.
            Summer_ChkBx.Checked = DoQuery("settings", " Where Name='Summer' ", "Value", False)
            ' Relies on City_ID matching row position in the country's city list, as the insert in
            ' Search numbers them 1, 2, 3.
            Cities_DGV.Rows(current_City_ID - 1).Selected = True
            Cities_DGV.CurrentCell = Cities_DGV.Rows(current_City_ID - 1).Cells(0)
            '------------------------------------------------------------------------

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds a static map URL centered on La,Lo with a marker at the center. A path is drawn from
    ''' the center to the fixed point 21.42664,39.82563, and the zoom comes from tbZoom. The
    ''' BitmapImage loads that URI.
    ''' </summary>
    Private Sub Change_Map(ByVal La, ByVal Lo)
        Try

            Dim Geo_Position As GeoPos = New GeoPos()
            Geo_Position.Latitude = La
            Geo_Position.Longitude = Lo

            Dim staticMap As New Google.Api.Maps.Service.StaticMaps.StaticMap()
            staticMap.Center = Geo_Position.Latitude.ToString() & "," & Convert.ToString(Geo_Position.Longitude)
            staticMap.Zoom = tbZoom.Value.ToString("0")
            staticMap.Size = "250x250"
            staticMap.Markers = staticMap.Center

            'المسار بين مكة والبلد الحالي
            staticMap.Path = La & "," & Lo & "|" & "21.42664,39.82563"
            staticMap.MapType = "Roadmap"
            staticMap.Sensor = "false"

            ' These properties are currently set to their default value.
            Dim Map_Image As New System.Windows.Media.Imaging.BitmapImage

            ' UriSource must be set between BeginInit and EndInit for BitmapImage to load it.
            Map_Image.BeginInit()
            Map_Image.CacheOption = System.Windows.Media.Imaging.BitmapCacheOption.Default
            Map_Image.UriSource = staticMap.ToUri()
            Map_Image.EndInit()
            ehImageHost.Child = ehImage
            ehImage.Source = Map_Image
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try

    End Sub
    ''' <summary>
    ''' Returns atan2 in degrees, with Y inverted (start minus end) and X as end minus start,
    ''' rounded to two decimals by Format. For example, start (0,0) and end (1,1) give atan2(-1, 1)
    ''' = -45.00.
    ''' </summary>
    Private Function Angle(ByVal strt_Pnt As PointF, ByVal End_Pnt As PointF) As Double

        Angle = Format(Math.Atan2(strt_Pnt.Y - End_Pnt.Y, End_Pnt.X - strt_Pnt.X) * Rad2Deg, "0.00")

    End Function
    Private Const Rad2Deg As Double = 180 / Math.PI
    ''' <summary>
    ''' Returns the response body as a string, or False on any failure. Callers pass the result to
    ''' JObject.Parse, which then throws, and their own Try blocks handle the error.
    ''' </summary>
    Function readWEBJSON(ByVal File_Name As String)
        Try
            Dim myWebRequest As WebRequest, myWebResponse As WebResponse
            myWebRequest = WebRequest.Create(File_Name)
            myWebResponse = myWebRequest.GetResponse()
            Application.DoEvents()
            Using sr As System.IO.StreamReader = New System.IO.StreamReader(myWebResponse.GetResponseStream())
                Return sr.ReadToEnd()
            End Using
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Copies the PrayTime result array into the labels. If the array is Nothing, indexing throws
    ''' and the Catch clears every label.
    ''' </summary>
    Private Sub Salat_Val_Txt(Optional ByVal Salat_Arr As String() = Nothing)
        Try
            Fajr_Val_Lbl.Text = Salat_Arr(0)
            Sunrise_Val_Lbl.Text = Salat_Arr(1)
            Dhuhr_Val_Lbl.Text = Salat_Arr(2)
            Asr_Val_Lbl.Text = Salat_Arr(3)
            Maghrib_Val_Lbl.Text = Salat_Arr(4)
            Isha_Val_Lbl.Text = Salat_Arr(6)
        Catch ex As Exception
            Fajr_Val_Lbl.Text = Nothing
            Sunrise_Val_Lbl.Text = Nothing
            Dhuhr_Val_Lbl.Text = Nothing
            Asr_Val_Lbl.Text = Nothing
            Maghrib_Val_Lbl.Text = Nothing
            Isha_Val_Lbl.Text = Nothing

        End Try

    End Sub
    ''' <summary>
    ''' Runs on the worker thread. A failure shows the manual-search hint, and RunWorkerCompleted
    ''' still fires.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            City_Country_From_IP()
        Catch ex As Exception
            MsgBox("لم يمكننى تحديد مكانك....بامكانك استخدام البحث اليدوي")
        End Try
    End Sub
    ''' <summary>
    ''' Reads country, timezone and offset from the IP lookup. The two UI writes go through Invoke
    ''' onto the form's thread. The search box ends up as "timezone&lt;Tab&gt;country", which Search
    ''' then geocodes.
    ''' </summary>
    Sub City_Country_From_IP()
        Dim jo As JObject
        jo = JObject.Parse(readWEBJSON("http://www.telize.com/geoip/"))
        Dim Country As String = CType(jo.SelectToken("country"), String)
        Dim Time_Zone As String = CType(jo.SelectToken("timezone"), String)
        Dim TZoffset As String
        TZoffset = CType(jo.SelectToken("offset"), String)
        Invoke(Sub() Offset_TxtBx.Text = Offset_Fn(TZoffset))
        Invoke(Sub() Search_TxtBx.Text = Time_Zone & vbTab & Country)

    End Sub
    ''' <summary>
    ''' Runs on the UI thread after DoWork, whether or not it succeeded. Search uses whatever text
    ''' is in the search box at that point.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Search()
    End Sub
    Private Sub Auto_Locate_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Auto_Locate_Btn.Click

        ' City_Country_From_IP hands its writes to Offset_TxtBx and Search_TxtBx to the form's
        ' thread with Invoke; cross-thread checks stay off here as in the rest of the program.
        CheckForIllegalCrossThreadCalls = False
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' One handler serves four controls, so a single grid click can trigger several recalculations.
    ''' Empty fields skip the calculation. An empty offset compares equal to Nothing in VB, so
    ''' Prayertimes falls back to Get_tz().
    ''' </summary>
    Private Sub La_TxtBx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles La_TxtBx.TextChanged, Lo_TxtBx.TextChanged, Methods_CmbBx.SelectedIndexChanged, Offset_TxtBx.TextChanged
        If (La_TxtBx.TextLength = 0) Or (Lo_TxtBx.TextLength = 0) Or (Methods_CmbBx.Text = Nothing) Then
        Else
            Prayertimes(Lo_TxtBx.Text, La_TxtBx.Text, Offset_TxtBx.Text, Methods_CmbBx.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' Uses latitude as X and longitude as Y, and measures from there toward the fixed point
    ''' 21.42664,39.82563.
    ''' </summary>
    Private Sub Get_Angle(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lo_TxtBx.TextChanged, La_TxtBx.TextChanged
        If (La_TxtBx.TextLength = 0) Or (Lo_TxtBx.TextLength = 0) Then
        Else
            Dim My_Point As New PointF(Val(La_TxtBx.Text), Val(Lo_TxtBx.Text))
            Dim Target As New PointF(21.42664, 39.82563)
            Dim Makkah_Angle As Double
            Makkah_Angle = Angle(My_Point, Target)
        End If
    End Sub
    ''' <summary>
    ''' Calculates times for today's local date. If anything throws, Prayer_Time_Due stays Nothing
    ''' and Salat_Val_Txt clears the labels.
    ''' </summary>
    Private Sub Prayertimes(ByVal Lo, ByVal La, Optional ByVal Tz = Nothing, Optional ByVal Method = 5, Optional ByVal AsrMethod = 0)

        Dim Prayer_Time_Due As String() = Nothing
        Try
            Dim Pray_Time As PrayTime

            If Tz = Nothing Then
                Tz = Get_tz()
            End If
            Pray_Time = New PrayTime()
            Pray_Time.setCalcMethod(Method)
            Pray_Time.setAsrMethod(0)
            Pray_Time.setTimeFormat(0)
            Prayer_Time_Due = Pray_Time.getDatePrayerTimes(Today.Year, Today.Month, Today.Day, La, Lo, Tz)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Salat_Val_Txt(Prayer_Time_Due)
    End Sub

    ''' <summary>
    ''' Clearing the city and coordinates first keeps the recalculation handlers idle until the new
    ''' city's values are in place. The first city of the chosen country is then selected.
    ''' </summary>
    Private Sub Countries_DGV_CellClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Countries_DGV.CellClick
        Try
            City_TxtBx.Text = Nothing
            Lo_TxtBx.Text = Nothing
            La_TxtBx.Text = Nothing
            'الحصول على رقم البلد
            Country_TxtBx.Text = Countries_DGV.CurrentRow.Cells("Code").Value.ToString()

            DoQuery("Cities", "  Select City_Name,City_ID,Lo,La ,Tz   From Cities Where Country_Code='" & Sql_Text(Country_TxtBx.Text) & "' ", Nothing, True)
            Cities_DGV.DataSource = DS.Tables("Cities")
            Cities_DGV.CurrentCell = Cities_DGV.Rows(0).Cells(0)
            Cities_DGV.Rows(0).Selected = True
            City_TxtBx.Text = Cities_DGV.CurrentRow.Cells("City_Name").Value.ToString()
            La_TxtBx.Text = Cities_DGV.CurrentRow.Cells("La").Value.ToString()
            Lo_TxtBx.Text = Cities_DGV.CurrentRow.Cells("Lo").Value.ToString()
            Offset_TxtBx.Text = Offset_Fn(Replace(Cities_DGV.CurrentRow.Cells("Tz").Value.ToString(), "−", "-"))
            ' The country's stored Method sets the combo, which in turn triggers a recalculation.
            Methods_CmbBx.SelectedIndex = DoQuery("Countries", "   Where Country_Code='" & Sql_Text(Country_TxtBx.Text) & "'", "Method", False)
            Change_Map(La_TxtBx.Text, Lo_TxtBx.Text)
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub
    ''' <summary>
    ''' Lo and La are cleared before they are set, so each TextChanged sees an empty partner field
    ''' and skips work until both hold the new city.
    ''' </summary>
    Private Sub Cities_DGV_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Cities_DGV.CellClick
        City_TxtBx.Text = Cities_DGV.CurrentRow.Cells("City_Name").Value.ToString()
        Offset_TxtBx.Text = Get_tz()
        Lo_TxtBx.Text = Nothing
        La_TxtBx.Text = Nothing
        Lo_TxtBx.Text = Cities_DGV.CurrentRow.Cells("Lo").Value.ToString()
        La_TxtBx.Text = Cities_DGV.CurrentRow.Cells("La").Value.ToString()
        Offset_TxtBx.Text = Offset_Fn(Replace(Cities_DGV.CurrentRow.Cells("Tz").Value.ToString(), "−", "-"))
        Change_Map(La_TxtBx.Text, Lo_TxtBx.Text)
    End Sub

    ''' <summary>
    ''' Adds one hour when summer time is checked. For example, "2" becomes 3 and "-3.5" becomes
    ''' -2.5. Unchecked, the text is returned unchanged.
    ''' </summary>
    Private Function Offset_Fn(ByVal Offset_Txt As String) As Object
        If Summer_ChkBx.CheckState = CheckState.Checked Then
            Return CType(Offset_Txt, Double) + 1
        Else
            Return Offset_Txt
        End If
    End Function

    ''' <summary>
    ''' Doubles single quotes for SQL string literals, so O'Hare becomes O''Hare.
    ''' </summary>
    Private Function Sql_Text(ByVal Value As Object) As String
        Return Replace(CStr(Value), "'", "''")
    End Function

    ''' <summary>
    ''' Checking the box adds an hour and unchecking subtracts one. The offset text must therefore
    ''' already reflect the box's previous state.
    ''' </summary>
    Private Sub Summer_ChkBx_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Summer_ChkBx.CheckedChanged
        If Summer_ChkBx.CheckState = CheckState.Checked Then
            Offset_TxtBx.Text = Offset_Fn(Offset_TxtBx.Text)
        Else
            Offset_TxtBx.Text = CType(Offset_TxtBx.Text, Double) - 1
        End If
    End Sub
    ''' <summary>
    ''' Holds coordinates as Decimal. Change_Map assigns text to these properties, and that text is
    ''' converted implicitly.
    ''' </summary>
    Public Class GeoPos
        Private Lng As Decimal
        Private Lat As Decimal
        Public Property Latitude() As Decimal
            Get
                Return Lat
            End Get
            Set(value As Decimal)
                Lat = value
            End Set
        End Property
        Public Property Longitude() As Decimal
            Get
                Return Lng
            End Get
            Set(value As Decimal)
                Lng = value
            End Set
        End Property
    End Class
    Private Enum ServiceResponse
        Unknown = 0
        Ok = 1
        InvalidRequest = 2
        ZeroResults = 3
        OverQueryLimit = 4
        RequestDenied = 5
    End Enum

    Private Sub tbZoom_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbZoom.Scroll
        Change_Map(La_TxtBx.Text, Lo_TxtBx.Text)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Settings_Prayer_Mins_Form.Visible = True
    End Sub

    ''' <summary>
    ''' Refuses to save until country, city and both coordinates are filled. Method is saved as the
    ''' combo index, and Summer as the numeric CheckState (0 or 1).
    ''' </summary>
    Private Sub Save_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Btn.Click
        If (Country_TxtBx.TextLength = 0) Or (City_TxtBx.TextLength = 0) Or (La_TxtBx.TextLength = 0) Or (Lo_TxtBx.TextLength = 0) Then
            MsgBox("لا يمكن الحفظ...تحقق من اكتمال البيانات")
        Else
            Try
                ExecuteQuery("Update settings SET Value='" & Sql_Text(Country_TxtBx.Text) & "' Where Name='Country_Code'")
                ExecuteQuery("Update settings SET Value='" & Methods_CmbBx.SelectedIndex & "' Where Name='Method'")
                ExecuteQuery("Update settings SET Value='" & Sql_Text(La_TxtBx.Text) & "' Where Name='La'")
                ExecuteQuery("Update settings SET Value='" & Sql_Text(Lo_TxtBx.Text) & "' Where Name='Lo'")
                ExecuteQuery("Update settings SET Value='" & Sql_Text(City_TxtBx.Text) & "' Where Name='City_Name'")
                ExecuteQuery("Update settings SET Value='" & Summer_ChkBx.CheckState & "' Where Name='Summer'")
                Dim City_ID = DoQuery("Cities", " Select  City_ID From Cities Where Country_Code='" & Sql_Text(Country_TxtBx.Text) & "' And City_Name='" & Sql_Text(City_TxtBx.Text) & "' order by City_Name", "City_ID", True)
                ExecuteQuery("Update settings SET Value='" & City_ID & "' Where Name='City_ID'")
                MsgBox("تم الحفظ")
                ' Close disposes the default Notifier_Form instance. Setting Visible then creates
                ' a fresh instance whose Load reads the saved settings.
                If Notifier_Form.Visible = True Then
                    Notifier_Form.Close()
                    Notifier_Form.Visible = True
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If

    End Sub

    Private Sub Search_TxtBx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Search_TxtBx.TextChanged

    End Sub
End Class
