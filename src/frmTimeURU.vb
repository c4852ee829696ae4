''' <summary>
''' Records fingerprint attendance for a training course and prints the course report. On load the
''' form starts the reader and checks TN_icom to choose a person source: PNT_Person when the 'unaka'
''' row exists, otherwise FCT_Person. It then fills the open-course combo and loads every stored
''' finger template into an in-memory cache, whose template ids index the parallel arrays
''' FFingerNames (card ids) and FNames (display names). Picking a course fills Lastgrid (rows with
''' Tmp_status = 1) and Lastgridd (rows whose Reason is null). Each capture is matched against the
''' cache, mapped to a person through ds's FCT_Person table, and turned into an update or insert on
''' TN_TrainPerson according to RadioButton2 and those two tables. CheckBox1 rebuilds the cache for
''' all companies or one company, and Button1 prints the attendance report.
''' </summary>
Public Class frmTimeURU
    ''' <summary>
    ''' Holds FP_Table, the joined person-and-template rows that feed the finger cache, and
    ''' COM_Company for the company combo.
    ''' </summary>
    Dim ds_conFig As New DataSet
    ''' <summary>
    ''' Holds only the Person table, which UpdatePerson reads when copying people into CTM_Person.
    ''' </summary>
    Dim ds_main As New DataSet
    Dim da_conFig As New Mydata(adoConn, "")
    Dim da_main As New Mydata(adoConn, "")
    Dim FTempLen As Short
    Dim dsss As String
    Dim FRegTemplate As Object
    ''' <summary>
    ''' FingerCount is both the number of templates in the cache and the next id to assign.
    ''' fpcHandle is the cache handle that every identification call uses. figerper is written only
    ''' in getper.
    ''' </summary>
    Dim FingerCount, figerper, fpcHandle As Integer
    ''' <summary>
    ''' FFingerNames(n) holds the PersonCardID of template id n, or the PersonID when getper built
    ''' the cache. gg carries each template string while the cache is loaded.
    ''' </summary>
    Dim FFingerNames(), gg As String
    ''' <summary>
    ''' FNames(n) holds "FnameT   LnameT" (three spaces) for template id n. TextBox2 shows this
    ''' string and chknameuse is compared with it.
    ''' </summary>
    Dim FNames() As String, FCode() As String
    ''' <summary>
    ''' Display name of the last person whose scan was accepted. The join-scan branch uses it to
    ''' refuse the same person twice in a row.
    ''' </summary>
    Dim chknameuse As String
    Dim FMatchType, Fid As Short
    Dim Play_Sound As Sound
    ''' <summary>
    ''' Adapter for the Namedis course list and for F_Search's FindNavigation call.
    ''' </summary>
    Dim dac As New Mydata(adoConn, "")
    ''' <summary>
    ''' Form-level row variable, reused as the loop variable by the Load handler and getperkkkk.
    ''' </summary>
    Dim dr As DataRow
    ''' <summary>
    ''' Adapter that fills both the Lastgrid and Lastgridd tables.
    ''' </summary>
    Dim dagrid4 As New Mydata(adoConn, "")
    ''' <summary>
    ''' Shared dataset holding FCT_Person, b2uda, Namedis, Lastgrid and Lastgridd. F_Search replaces
    ''' it with the dataset that FindNavigation returns, so later reads go to that object.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Adapter for the person lookup table and for the TN_icom check.
    ''' </summary>
    Dim da As New Mydata(adoConn, "")

    ''' <summary>
    ''' Starts the fingerprint engine. A return of 0 from InitEngine is the success branch: it sets
    ''' EnrollCount to 3 and cancels any registration still open, so the capture events that follow
    ''' are used only for identification here.
    ''' </summary>
    Public Sub URU()
        'URU
        If (ZKFPEngX1.InitEngine() = 0) Then
            ZKFPEngX1.EnrollCount = 3
            If (ZKFPEngX1.IsRegister) Then
                ZKFPEngX1.CancelEnroll()
            End If
        Else
            ' On failure only an error box is shown. Form load carries on and builds the course
            ' list and cache without a working reader.
            MessageBox.Show("การเชื่อมต่อหัวอ่านไม่สำเร็จ", "ผิดผลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub frmTimeURU_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the reader control when the form closes. Other code then no longer touches the
        ' cache handle.
        ZKFPEngX1.Dispose()
    End Sub

    ''' <summary>
    ''' Loads the person lookup from FCT_Person. OnCapture filters this table by PersonCardID to get
    ''' PersonID and PersonCode for a matched finger.
    ''' </summary>
    Sub GetPerson()
        sqlStr = "select PersonID,PersonCode,PersonCardID from FCT_Person"
        Try
            ' On the first call the table does not yet exist, so Tables returns Nothing and Clear
            ' throws. The empty Catch lets that case pass.
            ds.Tables("FCT_Person").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sqlStr, "FCT_Person")
    End Sub
    ''' <summary>
    ''' Same lookup as GetPerson but read from pnt_person. It is stored under the same table name
    ''' FCT_Person, so OnCapture works unchanged whichever source was chosen.
    ''' </summary>
    Sub GetPersonun()
        sqlStr = "select PersonID,PersonCode,PersonCardID from pnt_person"
        Try
            ds.Tables("FCT_Person").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sqlStr, "FCT_Person")
    End Sub
    ''' <summary>
    ''' Order matters: the reader must be up before CreateFPCacheDB, dsss must be known before
    ''' choosing the person table and the template query, and CompanyID is read by NameDistint and
    ''' the filtered queries.
    ''' </summary>
    Private Sub frmTimeURU_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        URU()
        ' Decides the data source: dsss becomes 'unaka' only when TN_icom has a row with that
        ' value.
        sql = "select icom  from TN_icom where icom = 'unaka' "
        Try
            ds.Tables("b2uda").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "b2uda")
        ' With no matching row, Rows(0) throws and dsss stays Nothing. In VB, Nothing is not equal
        ' to "unaka", so the FCT_Person path is taken.
        Try
            dsss = ds.Tables("b2uda").Rows(0).Item(0)
        Catch ex As Exception
        End Try
        If dsss = "unaka" Then
            GetPersonun()
        Else
            GetPerson()
        End If
        Chkpaty1 = ""
        NameDistint()
        ' Four template queries, chosen by source table and Mixcompany. Mixcompany True loads
        ' templates of every company, otherwise only those of CompanyID. The PNT_Person filter
        ' column is companyid while the FCT_Person one is idcompany.
        If dsss = "unaka" Then
            If Mixcompany = True Then
                Try
                    sqlStr = " SELECT     PNT_Person.PersonID, PNT_Person.PersonCode, PNT_Person.PersonCardID, FCT_PersonFinger.Template, " & _
                             "                      PNT_Person.FnameT, PNT_Person.LnameT, FCT_PersonFinger.fingerID " & _
                             "FROM         PNT_Person INNER JOIN " & _
                             "                     FCT_PersonFinger ON PNT_Person.PersonCardID = FCT_PersonFinger.PersonCardID"
                    da_conFig.GetDataset(ds_conFig, sqlStr, "FP_Table")
                Catch ex As Exception

                End Try
            Else
                Try
                    sqlStr = "SELECT     PNT_Person.PersonID, PNT_Person.PersonCode, PNT_Person.PersonCardID, FCT_PersonFinger.Template, " & _
                               "                      PNT_Person.FnameT, PNT_Person.LnameT, FCT_PersonFinger.fingerID " & _
                               "FROM         PNT_Person INNER JOIN " & _
                               "                     FCT_PersonFinger ON PNT_Person.PersonCardID = FCT_PersonFinger.PersonCardID where PNT_Person.companyid = " & CompanyID
                    da_conFig.GetDataset(ds_conFig, sqlStr, "FP_Table")
                Catch ex As Exception

                End Try

            End If
        Else
            If Mixcompany = True Then
                Try
                    sqlStr = " SELECT     FCT_Person.PersonID, FCT_Person.PersonCode, FCT_Person.PersonCardID, FCT_PersonFinger.Template, FCT_Person.FnameT, FCT_Person.LnameT ,FCT_PersonFinger.fingerid " & _
                   "FROM         FCT_Person INNER JOIN FCT_PersonFinger ON FCT_Person.PersonCardID = FCT_PersonFinger.PersonCardID "
                    da_conFig.GetDataset(ds_conFig, sqlStr, "FP_Table")
                Catch ex As Exception

                End Try
            Else
                Try
                    sqlStr = " SELECT     FCT_Person.PersonID, FCT_Person.PersonCode, FCT_Person.PersonCardID, FCT_PersonFinger.Template, FCT_Person.FnameT, FCT_Person.LnameT ,FCT_PersonFinger.fingerid " & _
                    "FROM         FCT_Person INNER JOIN FCT_PersonFinger ON FCT_Person.PersonCardID = FCT_PersonFinger.PersonCardID where Fct_person.idcompany = " & CompanyID
                    da_conFig.GetDataset(ds_conFig, sqlStr, "FP_Table")
                Catch ex As Exception

                End Try

            End If
        End If

        ' Rebuilds the cache from FP_Table. Each row's position becomes its template id, so three
        ' rows get ids 0, 1 and 2 and FingerCount ends at 3.
        FingerCount = 0
        fpcHandle = ZKFPEngX1.CreateFPCacheDB()
        For Each dr In ds_conFig.Tables("FP_Table").Rows
            ' Appending "" turns a DBNull template into an empty string instead of failing the
            ' concatenation.
            gg = dr("Template") & ""

            ZKFPEngX1.AddRegTemplateStrToFPCacheDB(fpcHandle, FingerCount, gg)

            ' Each ReDim Preserve grows the array by one while keeping earlier entries. After
            ' three rows the upper bound is 3, one more than the last used id.
            ReDim Preserve FFingerNames(FingerCount + 1)
            FFingerNames(FingerCount) = dr("PersonCardID") & ""
            ReDim Preserve FNames(FingerCount + 1)
            FNames(FingerCount) = dr("FnameT") & "   " & dr("LnameT")
            FingerCount = FingerCount + 1
        Next
    End Sub

    ''' <summary>
    ''' Alternative cache builder reading CTM_Person joined on PersonCode = PersonCardID. It stores
    ''' PersonID in FFingerNames instead of a card id, while OnCapture filters FCT_Person by
    ''' PersonCardID with that value.
    ''' </summary>
    Private Sub getper()
        Try
            sqlStr = " SELECT   CTM_Person.personid, " & _
                " FCT_PersonFinger.FingerNo, FCT_PersonFinger.Template, CTM_Person.FnameT, CTM_Person.LnameT, FCT_PersonFinger.PersonCardID  " & _
                "fROM  FCT_PersonFinger INNER JOIN " & _
                "    CTM_Person ON FCT_PersonFinger.PersonCardID = CTM_Person.Personcode where CTM_Person.companyid = " & CompanyID & ""

            da_conFig.GetDataset(ds_conFig, sqlStr, "FP_Table")
        Catch ex As Exception

        End Try
        FingerCount = 0
        fpcHandle = ZKFPEngX1.CreateFPCacheDB()
        ' One Try wraps the whole loop, so the first row that throws ends the loading. Templates
        ' added up to that point stay in the cache.
        Try

            For Each dr As DataRow In ds_conFig.Tables("FP_Table").Rows
                sqlStr = dr("Template") & ""
                ZKFPEngX1.AddRegTemplateStrToFPCacheDB(fpcHandle, FingerCount, sqlStr)

                ReDim Preserve FFingerNames(FingerCount + 1)
                FFingerNames(FingerCount) = dr("PersonID") & ""
                ' The PersonID string is converted implicitly to Integer. An empty PersonID throws
                ' here and, through the surrounding Try, stops the loop.
                figerper = dr("PersonID") & ""
                ReDim Preserve FNames(FingerCount + 1)
                FNames(FingerCount) = dr("FnameT") & "   " & dr("LnameT")
                FingerCount = FingerCount + 1
            Next dr
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Handles one captured finger. RadioButton2 checked means an after-training scan, which only
    ''' updates existing rows. Otherwise it is a join scan, which updates a pre-listed row or
    ''' inserts a new one.
    ''' </summary>
    Private Sub ZKFPEngX1_OnCapture(ByVal sender As Object, ByVal e As AxZKFPEngXControl.IZKFPEngXEvents_OnCaptureEvent) Handles ZKFPEngX1.OnCapture
        Dim fpcCaptureHandle As Integer
        Dim nTmpScore As Integer
        Dim sName As String
        Dim ghj As String
        ' Lastgrid and Lastgridd load when a course is picked, so a scan before that is refused.
        If Not ds.Tables.Contains("Lastgridd") Then
            MsgBox("กรุณาเลือกข้อมูล!!!")
            Return
        End If
        ' After-training branch: it needs an identified finger plus a Tmp_status = 1 row in
        ' Lastgrid for this person.
        If RadioButton2.Checked = True Then
            fpcCaptureHandle = 8
            ' The code treats -1 as no match and any other value as the template id given in
            ' AddRegTemplateStrToFPCacheDB, which is the index into FNames and FFingerNames.
            ' FingerCount is passed as the count of cached templates.
            nTmpScore = ZKFPEngX1.IdentificationInFPCacheDB(fpcHandle, e.aTemplate, fpcCaptureHandle, FingerCount)
            If nTmpScore = -1 Then
                ' No match clears both boxes and resets their colour, so a stale name from the
                ' previous scan is not left on screen.
                Label7.Text = "ค้นหาไม่เจอ"
                TextBox1.Text = ""
                TextBox2.Text = ""
                TextBox1.BackColor = Color.White
                TextBox2.BackColor = Color.White
                Me.Refresh()
            Else
                TextBox2.Text = FNames(nTmpScore)
                ' Maps the matched card id to a person row. If no FCT_Person row carries that card
                ' id, dv(0) throws, and this line sits outside any Try.
                Dim dv As New DataView(ds.Tables("FCT_Person"))
                dv.RowFilter = "PersonCardID = '" & FFingerNames(nTmpScore) & "'"
                TextBox1.Text = dv(0)("personcode") & ""
                ' An after-training scan is accepted only if the person is already in Lastgrid,
                ' meaning Tmp_status = 1 for this course. Lastgrid is filled by getLastgrid, which
                ' runs when a course is picked (combo or Frmfind) or after a successful scan.
                If ds.Tables("Lastgrid").Select("personid = " & CDec(dv(0)("PersonID") & "")).Length = 0 Then
                    MsgBox("คุณไม่ได้แสกนเวลาเข้า จึงไม่สามารถแสกนเวลาหลังอบรมได้!!!")
                    Return
                Else
                    Try
                        ' chknameuse is recorded but not checked in this branch, so the same
                        ' person scanning again rewrites Out_time each time.
                        chknameuse = FNames(nTmpScore)
                        TextBox1.BackColor = Color.OldLace
                        TextBox2.BackColor = Color.OldLace
                        cExecute = New connExecute
                        ' ประกาศ Connection
                        cmdsqlStr = " update  TN_TrainPerson set Tmp_status = 1 ,Out_time =  '" & New Date(Year(Now()), Month(Now()), DateAndTime.Day(Now), Hour(Now()), Minute(Now()), 0) & " แสกนนิ้วมือหลังการอบรม'  where   personid   = " & dv(0)("PersonID") & " and patern_id =  " & MultiColumnCombo3.Value & "   "

                        cExecute.sqlStr = cmdsqlStr
                        cExecute.cmdConnection()      ' ประกาศ Connection Type เป็น Command
                        cExecute.sqlParameter_Value("@p1", "NM", dv(0)("PersonID"))
                        cExecute.sqlParameter_Value("@p2", "NM", MultiColumnCombo3.Value & "")
                        cExecute.sqlParameter_Value("@p3", "B", 1)
                        cExecute.sqlParameter_Value("@p4", "NV", "" & New Date(Year(Now()), Month(Now()), DateAndTime.Day(Now), Hour(Now()), Minute(Now), 0) & " แสกนนิ้วมือหลังการอบรม")
                        ' If the update throws, the outer Catch skips the pass label, the sound
                        ' and the grid refresh, and nothing is shown to the operator.
                        cExecute.ExecuteNonQuery()
                        Label7.Text = "ผ่าน" & Now()
                        Sound.PlayWaveFile(Application.StartupPath & "\Sound\pass.wav")
                        Try
                            ' Reloading both grids makes the next scan's Lastgrid and Lastgridd
                            ' checks see the row just written.
                            getLastgrid()
                            getLastgridsdsd()
                        Catch ex As Exception

                        End Try
                    Catch ex As Exception
                    End Try

                End If
            End If
        Else
            ' Join-scan branch. It takes the same identification path as above, then decides
            ' between updating a pre-listed row and inserting a new one.
            Dim fpcCaptureHandlesd As Integer
            Dim nTmpScoresd As Integer

            fpcCaptureHandlesd = 8
            nTmpScoresd = ZKFPEngX1.IdentificationInFPCacheDB(fpcHandle, e.aTemplate, fpcCaptureHandlesd, FingerCount)
            If nTmpScoresd = -1 Then
                Label7.Text = "ค้นหาไม่เจอ"
                TextBox1.Text = ""
                TextBox2.Text = ""
                TextBox1.BackColor = Color.White
                TextBox2.BackColor = Color.White
                Me.Refresh()
            Else
                TextBox2.Text = FNames(nTmpScoresd)
                Dim dv As New DataView(ds.Tables("FCT_Person"))
                dv.RowFilter = "PersonCardID = '" & FFingerNames(nTmpScoresd) & "'"
                TextBox1.Text = dv(0)("personcode") & ""
                ' A Lastgridd hit means the person already has a row for this course with a null
                ' Reason, so that row is updated rather than a new one inserted.
                If ds.Tables("Lastgridd").Select("personid = " & CDec(dv(0)("PersonID") & "")).Length > 0 Then
                    Try
                        ' Only blocks a repeat by the last accepted person. For scans A, B, A the
                        ' second A passes this test and relies on the table checks and the
                        ' database instead.
                        If chknameuse = TextBox2.Text Then
                            MsgBox("คุณได้แสกนไปแล้ว!!!")
                            Return
                        End If
                        chknameuse = FNames(nTmpScoresd)
                        TextBox1.BackColor = Color.OldLace
                        TextBox2.BackColor = Color.OldLace
                        cExecute = New connExecute
                        ' Sets Tmp_status 1 and fills Reason with the timestamp text. Once the
                        ' grids refresh, the row drops out of Lastgridd (Reason no longer null)
                        ' and appears in Lastgrid.
                        cmdsqlStr = " update  TN_TrainPerson set Tmp_status = 1 ,Reason =  '" & New Date(Year(Now()), Month(Now()), DateAndTime.Day(Now), Hour(Now()), Minute(Now()), 0) & " แสกนนิ้วมือเข้าร่วมการอบรม'  where   personid   = " & dv(0)("PersonID") & " and patern_id =  " & MultiColumnCombo3.Value & "   "

                        cExecute.sqlStr = cmdsqlStr
                        cExecute.cmdConnection()      ' ประกาศ Connection Type เป็น Command
                        cExecute.sqlParameter_Value("@p1", "NM", dv(0)("PersonID"))
                        cExecute.sqlParameter_Value("@p2", "NM", MultiColumnCombo3.Value & "")
                        cExecute.sqlParameter_Value("@p3", "B", 1)
                        cExecute.sqlParameter_Value("@p4", "NV", "" & New Date(Year(Now()), Month(Now()), DateAndTime.Day(Now), Hour(Now()), Minute(Now), 0) & " แสกนนิ้วมือเข้าร่วมการอบรม")
                        cExecute.ExecuteNonQuery()
                        Label7.Text = "ผ่าน" & Now()
                        Sound.PlayWaveFile(Application.StartupPath & "\Sound\pass.wav")
                        Try
                            getLastgrid()
                            getLastgridsdsd()
                        Catch ex As Exception

                        End Try
                    Catch ex As Exception
                        ' Any failure in this block, including the update, ends with this label
                        ' text and no pass sound.
                        Label7.Text = "ซ้ำ"
                    End Try

                Else
                    ' No pre-listed row: the person is added to the course unless Lastgrid shows
                    ' they are already recorded.
                    Try
                        If chknameuse = TextBox2.Text Then
                            MsgBox("คุณได้แสกนไปแล้ว!!!")
                            Return
                        End If
                        chknameuse = FNames(nTmpScoresd)
                        ' A Tmp_status = 1 row for this course means the person already joined, so
                        ' a second insert is refused.
                        If ds.Tables("Lastgrid").Select("personid = " & CDec(dv(0)("PersonID") & "")).Length > 0 Then
                            MsgBox("คุณได้แสกนไปแล้ว!!!")
                            Return
                        End If
                        TextBox1.BackColor = Color.OldLace
                        TextBox2.BackColor = Color.OldLace
                        cExecute = New connExecute
                        ' Unlike the updates, the insert uses ? placeholders, filled in order by
                        ' @p1..@p4: person id, course id, status 1, reason text.
                        cmdsqlStr = " INSERT INTO  TN_TrainPerson (personid,patern_id,Tmp_status,Reason) VALUES(?,?,?,?)"

                        cExecute.sqlStr = cmdsqlStr
                        cExecute.cmdConnection()      ' ประกาศ Connection Type เป็น Command
                        cExecute.sqlParameter_Value("@p1", "NM", dv(0)("PersonID"))
                        cExecute.sqlParameter_Value("@p2", "NM", MultiColumnCombo3.Value & "")
                        cExecute.sqlParameter_Value("@p3", "B", 1)
                        cExecute.sqlParameter_Value("@p4", "NV", "" & New Date(Year(Now()), Month(Now()), DateAndTime.Day(Now), Hour(Now()), Minute(Now), 0) & " แสกนนิ้วมือเข้าร่วมการอบรม")
                        cExecute.ExecuteNonQuery()
                        Label7.Text = "ผ่าน" & Now()
                        Sound.PlayWaveFile(Application.StartupPath & "\Sound\pass.wav")
                        Try
                            ' Only Lastgrid is reloaded here. The inserted row has a non-null
                            ' Reason, so Lastgridd would not gain it.
                            getLastgrid()
                        Catch ex As Exception


                        End Try
                    Catch ex As Exception
                        ' A failed insert, such as a database constraint rejecting it, shows this
                        ' label instead of the pass message.
                        Label7.Text = "ซ้ำ"
                    End Try

                End If

            End If
        End If
    End Sub
    Private Sub ZKFPEngX1_OnFeatureInfo(ByVal sender As Object, ByVal e As AxZKFPEngXControl.IZKFPEngXEvents_OnFeatureInfoEvent) Handles ZKFPEngX1.OnFeatureInfo
    End Sub


    ''' <summary>
    ''' Lists the current company's courses with Trainstatus = 0 into Namedis and binds them to the
    ''' course combo. DISTINCT removes duplicate name/id/number rows.
    ''' </summary>
    Private Sub NameDistint()
        sql = "Select  distinct Patern_Name,patern_id ,patern_n  from TN_Patern__Course where companyid = " & CompanyID & " and Trainstatus = 0  order by Patern_Name ,patern_N"
        Try
            ds.Tables("Namedis").Clear()
        Catch ex As Exception
        End Try

        dac.GetDataset(ds, sql, "Namedis")
        MultiColumnCombo3.DataSource = ds.Tables("Namedis")
    End Sub

    ''' <summary>
    ''' Shows the current time in the form title on every timer tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Text = Format(Now(), "HH:mm:ss")

    End Sub
    ''' <summary>
    ''' Draws the reader's latest image on PictureBox1 at (1,1), sized to the reader's ImageWidth
    ''' and ImageHeight, through the picture box's device context.
    ''' </summary>
    Private Sub ZKFPEngX1_OnImageReceived(ByVal sender As Object, ByVal e As AxZKFPEngXControl.IZKFPEngXEvents_OnImageReceivedEvent) Handles ZKFPEngX1.OnImageReceived
        Dim g As System.Drawing.Graphics = PictureBox1.CreateGraphics
        ZKFPEngX1.PrintImageAt(g.GetHdc.ToInt32, 1, 1, ZKFPEngX1.ImageWidth, ZKFPEngX1.ImageHeight)
        g.Dispose()
    End Sub
    ''' <summary>
    ''' Selects a course by id as if the user had picked it. It sets the combo and calls the CloseUp
    ''' handler directly, so both grids load exactly as on a manual choice.
    ''' </summary>
    Sub F_Search(ByVal ID As String)
        ds = dac.FindNavigation(Me, "patern_id", Val(ID), ds, "Namedis")
        ' CDec throws on a non-numeric ID, while Val on the previous line would have turned it
        ' into 0.
        MultiColumnCombo3.Value = CDec(ID)
        MultiColumnCombo3_CloseUp(MultiColumnCombo3, EventArgs.Empty)
        kk = ""
    End Sub
    ''' <summary>
    ''' Opens Frmfind modally, passing this form as frm_Find, after setting the global search flags.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        tSeach = "Y"
        kk = "fi"
        Dim tSysform2 As New Frmfind
        tSysform2.frm_Find = Me
        tSysform2.ShowDialog()
    End Sub

    Private Sub TextBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Enter

    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    ''' <summary>
    ''' Tries to create CTM_Person and FCT_PersonFinger, each in its own Try, so a failure on the
    ''' first (such as the table already existing) does not stop the second. It then copies people
    ''' across and shows a MemDataNew dialog.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dd As MemDataNew
        Try
            cmdsqlStr = " CREATE TABLE [CTM_Person]( " & _
            "	[PersonID] [numeric](18, 0) NOT NULL, " & _
            "	[PersonCode] [varchar](20) NULL, " & _
            "	[PersonCardID] [varchar](20) NULL, " & _
            "	[FnameT] [varchar](50) NULL, " & _
            "	[LnameT] [varchar](50) NULL, " & _
            "	[FnameE] [varchar](50) NULL, " & _
            "	[LnameE] [varchar](50) NULL, " & _
            "	[Cmb1name] [varchar](50) NULL, " & _
            "	[Cmb2name] [varchar](50) NULL,[Cmb3name] [varchar](50) NULL, " & _
            "	[Cmb4name] [varchar](50) NULL, " & _
            "	[Cmb5name] [varchar](50) NULL, " & _
            "	[cmb6name] [varchar](50) NULL, " & _
            "	[Positionname] [varchar](50) NULL, " & _
            "	[EmpTypename] [varchar](50) NULL, " & _
            "	[Picpath] [varchar](250) NULL, " & _
            "	[ResignStatus] [bit] NULL, " & _
            "	[ChkDeletePerson] [bit] NULL, " & _
            "	[Sexname] [varchar](50) NULL, " & _
            "	[CompanyID] [varchar](100) NULL, " & _
            "	[LastUpdate] [datetime] NULL,PRIMARY KEY CLUSTERED " & _
            "( " & _
            "	[PersonID] ASC " & _
            ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]) ON [PRIMARY] "

            cExecute.sqlStr = cmdsqlStr
            ' กำหนด Text
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            ' FCT_PersonFinger is keyed on card id plus finger id, so each person may hold several
            ' templates, one per fingerID.
            cmdsqlStr = "CREATE TABLE [FCT_PersonFinger]( " & _
            "	[PersonCardID] [nvarchar](255) NOT NULL, " & _
            "	[fingerID] [int] NOT NULL, " & _
            "	[Template] [ntext] NULL, " & _
            "	[FingerNo] [nvarchar](1) NULL,PRIMARY KEY CLUSTERED " & _
            "( " & _
            "	[PersonCardID] ASC, " & _
            "	[fingerID] ASC " & _
            ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"

            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        ' Runs after both create attempts, whatever their outcome, and fills or refreshes
        ' CTM_Person.
        UpdatePerson()
        dd = New MemDataNew
        dd.StartPosition = FormStartPosition.CenterParent
        dd.ShowDialog()


    End Sub

    ''' <summary>
    ''' Copies every PNT_Person row into CTM_Person. The inner joins to the cmb, position,
    ''' employee-type and sex tables drop any person missing one of those lookups.
    ''' </summary>
    Private Sub UpdatePerson()
        Try
            ds_main.Tables("Person").Clear()
        Catch ex As Exception
        End Try
        sql = " SELECT  PersonID, PersonCode, PersonCardID, FnameT, LnameT, FnameE, LnameE,cmb1NameT," & _
       "cmb2NameT,cmb3NameT,cmb4NameT,cmb5NameT,cmb6NameT,PositionNameT,EmpTypeNameT,SexT,resignstatus,ChkDeletePerson,CompanyID " & _
     "  FROM  PNT_Person inner join PNM_cmb1 on PNT_Person.cmb1ID = PNM_cmb1.cmb1ID  inner join PNM_cmb2 on PNT_Person.cmb2ID = PNM_cmb2.cmb2ID  inner join PNM_cmb3 on PNT_Person.cmb3ID = PNM_cmb3.cmb3ID inner join PNM_cmb4 on PNT_Person.cmb4ID = PNM_cmb4.cmb4ID  inner join PNM_cmb5 on PNT_Person.cmb5ID = PNM_cmb5.cmb5ID inner join PNM_cmb6 on PNT_Person.cmb6ID = PNM_cmb6.cmb6ID  inner join PNM_Position on PNT_Person.PositionID = PNM_Position.PositionID inner join PNM_EmpType on PNT_Person.EmpTypeID = PNM_EmpType.EmpTypeID  inner join PNM_Sex on PNT_Person.SexID = PNM_Sex.SexID "
        da_main.GetDataset(ds_main, sql, "Person")

        Dim PicArr(2) As Long
        Dim cardId As String
        PicArr(0) = 0
        PicArr(1) = 0
        PicArr(2) = 0
        Dim resignst, ChkdelPer As Integer
        ' One connExecute is reused for every row. Each statement resets sqlStr and calls cmdTxt
        ' before adding its parameters.
        cExecute = New connExecute
        cExecute.cmdConnection()
        For Each dr As DataRow In ds_main.Tables("Person").Rows
            ' The bit flags become 0 or 1 because they are concatenated straight into the SQL
            ' text, not passed as parameters.
            If dr("resignstatus") = True Then
                resignst = 1
            Else
                resignst = 0
            End If
            If dr("ChkDeletePerson") = True Then
                ChkdelPer = 1
            Else
                ChkdelPer = 0
            End If
            ' A null card id is stored as an empty string on insert.
            If IsDBNull(dr("PersonCardID")) Then
                cardId = ""
            Else
                cardId = dr("PersonCardID")
            End If
            sqlStr = " SELECT Personid From CTM_Person  Where PersonID =" & Val(dr("PersonID") & "") & ""
            cExecute.sqlStr = sqlStr
            cExecute.cmdTxt()   ' ประกาศ Connection Type เป็น Text
            ' With no matching CTM_Person row, ExecuteScalar gives Nothing. Nothing <> "" is False
            ' in VB, so the insert branch runs.
            Dim dd2 As String = cExecute.ExecuteScalar()
            If dd2 <> "" Then
                ' Thirteen ? slots are filled in order by @p1..@p13. The flags and CompanyID are
                ' written inline. PersonCode and PersonCardID are not changed for an existing
                ' person.
                cmdsqlStr = " Update  CTM_Person set  FnameT=?, LnameT=?, FnameE=?, LnameE =? ,cmb1Name = ?,cmb2Name = ?,cmb3Name = ?,cmb4Name = ?,cmb5Name = ?,cmb6Name = ?,Positionname = ?,EmpTypename= ?,Sexname= ?,resignstatus = " & resignst & ",ChkDeletePerson = " & ChkdelPer & ",CompanyID= " & dr("CompanyID") & " Where personID=" & dd2
                cExecute.sqlStr = cmdsqlStr ' กำหนด Text
                cExecute.cmdTxt()
                cExecute.sqlParameter_Value("@p1", "NV", dr("FnameT") & "")
                cExecute.sqlParameter_Value("@p2", "NV", dr("LnameT") & "")
                cExecute.sqlParameter_Value("@p3", "NV", dr("FnameE") & "")
                cExecute.sqlParameter_Value("@p4", "NV", dr("LnameE") & "")
                cExecute.sqlParameter_Value("@p5", "NV", dr("cmb1NameT") & "")
                cExecute.sqlParameter_Value("@p6", "NV", dr("cmb2NameT") & "")
                cExecute.sqlParameter_Value("@p7", "NV", dr("cmb3NameT") & "")
                cExecute.sqlParameter_Value("@p8", "NV", dr("cmb4NameT") & "")
                cExecute.sqlParameter_Value("@p9", "NV", dr("cmb5NameT") & "")
                cExecute.sqlParameter_Value("@p10", "NV", dr("cmb6NameT") & "")
                cExecute.sqlParameter_Value("@p11", "NV", dr("PositionNameT") & "")
                cExecute.sqlParameter_Value("@p12", "NV", dr("EmpTypeNameT") & "")
                cExecute.sqlParameter_Value("@p13", "NV", dr("SexT") & " ")
                cExecute.ExecuteNonQuery()
            Else
                ' Sixteen ? slots for @p1..@p16, then resignstatus, ChkDeletePerson and CompanyID
                ' inline. The column order must match the parameter order below.
                cmdsqlStr = " INSERT INTO  CTM_Person (PersonID,PersonCode,PersonCardID,FnameT,LnameT,FnameE,LnameE,cmb1Name,cmb2Name,cmb3Name,cmb4Name,cmb5Name,cmb6Name,Positionname,EmpTypename,Sexname,resignstatus,ChkDeletePerson,CompanyID) " & _
            "VALUES(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?," & resignst & "," & ChkdelPer & "," & dr("CompanyID") & ")"

                cExecute.sqlStr = cmdsqlStr ' กำหนด Text
                cExecute.cmdTxt()
                cExecute.sqlParameter_Value("@p1", "I", Val(dr("PersonID") & ""))
                cExecute.sqlParameter_Value("@p2", "NV", dr("PersonCode") & "")
                cExecute.sqlParameter_Value("@p3", "NV", cardId & "")
                cExecute.sqlParameter_Value("@p4", "NV", dr("FnameT") & "")
                cExecute.sqlParameter_Value("@p5", "NV", dr("LnameT") & "")
                cExecute.sqlParameter_Value("@p6", "NV", dr("FnameE") & "")
                cExecute.sqlParameter_Value("@p7", "NV", dr("LnameE") & "")
                cExecute.sqlParameter_Value("@p8", "NV", dr("cmb1NameT") & "")
                cExecute.sqlParameter_Value("@p9", "NV", dr("cmb2NameT") & "")
                cExecute.sqlParameter_Value("@p10", "NV", dr("cmb3NameT") & "")
                cExecute.sqlParameter_Value("@p11", "NV", dr("cmb4NameT") & "")
                cExecute.sqlParameter_Value("@p12", "NV", dr("cmb5NameT") & "")
                cExecute.sqlParameter_Value("@p13", "NV", dr("cmb6NameT") & "")
                cExecute.sqlParameter_Value("@p14", "NV", dr("PositionNameT") & "")
                cExecute.sqlParameter_Value("@p15", "NV", dr("EmpTypenameT") & "")
                cExecute.sqlParameter_Value("@p16", "NV", dr("SexT") & "")
                cExecute.ExecuteNonQuery()
            End If

            ' Lets the UI repaint during a long copy. It also lets other events, such as button
            ' clicks or finger captures, run in the middle of the loop.
            Application.DoEvents()
        Next dr
        ' Reached only if every row succeeded. The loop has no Try, so any failure ends the method
        ' before this message.
        MsgBox("โอนข้อมูลพนักงานสำเร็จ ", , "ผลการทำงาน")

    End Sub



    ''' <summary>
    ''' Loads everyone recorded with Tmp_status = 1 for the selected course into Lastgrid. The four
    ''' queries differ only in returning English (FnameE/LnameE) or Thai name columns, and none
    ''' filters by company.
    ''' </summary>
    Private Sub getLastgrid()
        If Mixcompany = True Then
            If LangRe = "E" Then
                ' Val of the combo value is 0 when nothing is selected, so the query asks for
                ' Patern_ID 0.
                sql = "SELECT   TN_TrainPerson.out_time, " & _
                      " TN_TrainPerson.PersonTrain_Pass, TN_TrainPerson.PersonID, PNT_Person.PersonCode, PNT_Person.FnameE, " & _
                      "                      PNT_Person.LnameE, TN_TrainPerson.Tmp_PersonID, TN_TrainPerson.PersonTrain_Point, " & _
                      "                      TN_TrainPerson.PersonTrain_Pass AS Expr1, TN_TrainPerson.PersonTrain_Grade, TN_TrainPerson.Reason, " & _
                      "                      TN_TrainPerson.Writepoint, TN_TrainPerson.Choicepoint, TN_TrainPerson.opperatorpoint, PNM_Cmb1.Cmb1NameT, " & _
                      "                      PNM_Cmb2.Cmb2NameT" & _
                      " FROM         TN_TrainPerson INNER JOIN " & _
                      "                     PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " & _
                      "                     PNM_Cmb2 ON PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID LEFT OUTER JOIN " & _
                      "                     PNM_Cmb1 ON PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID where Patern_ID = " & Val(MultiColumnCombo3.Value) & " and Tmp_status = 1"


            Else
                sql = "SELECT    TN_TrainPerson.out_time, " & _
                      " TN_TrainPerson.PersonTrain_Pass, TN_TrainPerson.PersonID, PNT_Person.PersonCode, PNT_Person.FnameT, " & _
                      "                      PNT_Person.LnameT, TN_TrainPerson.Tmp_PersonID, TN_TrainPerson.PersonTrain_Point, " & _
                      "                      TN_TrainPerson.PersonTrain_Pass AS Expr1, TN_TrainPerson.PersonTrain_Grade, TN_TrainPerson.Reason, " & _
                      "                      TN_TrainPerson.Writepoint, TN_TrainPerson.Choicepoint, TN_TrainPerson.opperatorpoint, PNM_Cmb1.Cmb1NameT, " & _
                      "                      PNM_Cmb2.Cmb2NameT " & _
                      "FROM         TN_TrainPerson INNER JOIN " & _
                      "                     PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " & _
                      "                     PNM_Cmb2 ON PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID LEFT OUTER JOIN " & _
                      "                     PNM_Cmb1 ON PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID  where Patern_ID = " & Val(MultiColumnCombo3.Value) & " and Tmp_status = 1"
            End If
        Else
            ' Side effect: the global CompanyID is overwritten with companygao. Later NameDistint,
            ' getperkkkk and the filtered queries use that value.
            CompanyID = companygao
            If LangRe = "E" Then
                sql = "SELECT  TN_TrainPerson.out_time,   " & _
                      " TN_TrainPerson.PersonTrain_Pass, TN_TrainPerson.PersonID, PNT_Person.PersonCode, PNT_Person.FnameE, " & _
                      "                      PNT_Person.LnameE, TN_TrainPerson.Tmp_PersonID, TN_TrainPerson.PersonTrain_Point, " & _
                      "                      TN_TrainPerson.PersonTrain_Pass AS Expr1, TN_TrainPerson.PersonTrain_Grade, TN_TrainPerson.Reason, " & _
                      "                      TN_TrainPerson.Writepoint, TN_TrainPerson.Choicepoint, TN_TrainPerson.opperatorpoint, PNM_Cmb1.Cmb1NameT, " & _
                      "                      PNM_Cmb2.Cmb2NameT" & _
                      " FROM         TN_TrainPerson INNER JOIN " & _
                      "                     PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " & _
                      "                     PNM_Cmb2 ON PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID LEFT OUTER JOIN " & _
                      "                     PNM_Cmb1 ON PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID where Patern_ID = " & Val(MultiColumnCombo3.Value) & " and Tmp_status = 1"
            Else
                sql = "SELECT    TN_TrainPerson.out_time, " & _
                      " TN_TrainPerson.PersonTrain_Pass, TN_TrainPerson.PersonID, PNT_Person.PersonCode, PNT_Person.FnameT, " & _
                      "                      PNT_Person.LnameT, TN_TrainPerson.Tmp_PersonID, TN_TrainPerson.PersonTrain_Point, " & _
                      "                      TN_TrainPerson.PersonTrain_Pass AS Expr1, TN_TrainPerson.PersonTrain_Grade, TN_TrainPerson.Reason, " & _
                      "                      TN_TrainPerson.Writepoint, TN_TrainPerson.Choicepoint, TN_TrainPerson.opperatorpoint, PNM_Cmb1.Cmb1NameT, " & _
                      "                      PNM_Cmb2.Cmb2NameT " & _
                      "FROM         TN_TrainPerson INNER JOIN " & _
                      "                     PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " & _
                      "                     PNM_Cmb2 ON PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID LEFT OUTER JOIN " & _
                      "                     PNM_Cmb1 ON PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID where Patern_ID = " & Val(Val(MultiColumnCombo3.Value)) & " and Tmp_status = 1"
            End If
        End If
        ' Rows are cleared before the refill, and the Try absorbs the missing-table case on first
        ' use.
        Try
            ds.Tables("Lastgrid").Clear()
        Catch ex As Exception
        End Try
        dagrid4.GetDataset(ds, sql, "Lastgrid")
        ' In English mode, grid columns 2 and 3 are re-pointed to the English name fields that the
        ' E queries return.
        If LangRe = "E" Then

            GridEX4.RootTable.Columns(2).DataMember = "FnameE"
            GridEX4.RootTable.Columns(3).DataMember = "LnameE"
        End If
        GridEX4.DataSource = ds.Tables("Lastgrid")

    End Sub

    ''' <summary>
    ''' Loads the selected course's rows whose Reason is still null, meaning people listed but not
    ''' yet scanned in, into Lastgridd. OnCapture tests for this table and searches it on every join
    ''' scan.
    ''' </summary>
    Private Sub getLastgridsdsd()
        If Mixcompany = True Then
            If LangRe = "E" Then
                sql = "SELECT     TN_TrainPerson.PersonTrain_Pass, TN_TrainPerson.PersonID, PNT_Person.PersonCode, PNT_Person.FnameE, " & _
                      "                      PNT_Person.LnameE, TN_TrainPerson.Tmp_PersonID, TN_TrainPerson.PersonTrain_Point, " & _
                      "                      TN_TrainPerson.PersonTrain_Pass AS Expr1, TN_TrainPerson.PersonTrain_Grade, TN_TrainPerson.Reason, " & _
                      "                      TN_TrainPerson.Writepoint, TN_TrainPerson.Choicepoint, TN_TrainPerson.opperatorpoint, PNM_Cmb1.Cmb1NameT, " & _
                      "                      PNM_Cmb2.Cmb2NameT  FROM         TN_TrainPerson INNER JOIN " & _
                      "                     PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " & _
                      "                     PNM_Cmb2 ON PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID LEFT OUTER JOIN " & _
                      "                     PNM_Cmb1 ON PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID where Patern_ID = " & Val(MultiColumnCombo3.Value) & " and TN_TrainPerson.Reason  is null  "

            Else
                sql = "SELECT     TN_TrainPerson.PersonTrain_Pass, TN_TrainPerson.PersonID, PNT_Person.PersonCode, PNT_Person.Fnamet, " & _
                      "                      PNT_Person.Lnamet, TN_TrainPerson.Tmp_PersonID, TN_TrainPerson.PersonTrain_Point, " & _
                      "                      TN_TrainPerson.PersonTrain_Pass AS Expr1, TN_TrainPerson.PersonTrain_Grade, TN_TrainPerson.Reason, " & _
                      "                      TN_TrainPerson.Writepoint, TN_TrainPerson.Choicepoint, TN_TrainPerson.opperatorpoint, PNM_Cmb1.Cmb1NameT, " & _
                      "                      PNM_Cmb2.Cmb2NameT  FROM         TN_TrainPerson INNER JOIN " & _
                      "                     PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " & _
                      "                     PNM_Cmb2 ON PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID LEFT OUTER JOIN " & _
                      "                     PNM_Cmb1 ON PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID where Patern_ID = " & Val(MultiColumnCombo3.Value) & " and TN_TrainPerson.Reason  is null "
            End If
        Else

            ' The same overwrite of CompanyID with companygao as in getLastgrid.
            CompanyID = companygao
            If LangRe = "E" Then
                sql = "SELECT     TN_TrainPerson.PersonTrain_Pass, TN_TrainPerson.PersonID, PNT_Person.PersonCode, PNT_Person.FnameE, " & _
                      "                      PNT_Person.LnameE, TN_TrainPerson.Tmp_PersonID, TN_TrainPerson.PersonTrain_Point, " & _
                      "                      TN_TrainPerson.PersonTrain_Pass AS Expr1, TN_TrainPerson.PersonTrain_Grade, TN_TrainPerson.Reason, " & _
                      "                      TN_TrainPerson.Writepoint, TN_TrainPerson.Choicepoint, TN_TrainPerson.opperatorpoint, PNM_Cmb1.Cmb1NameT, " & _
                      "                      PNM_Cmb2.Cmb2NameT  FROM         TN_TrainPerson INNER JOIN " & _
                      "                     PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " & _
                      "                     PNM_Cmb2 ON PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID LEFT OUTER JOIN " & _
                      "                     PNM_Cmb1 ON PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID where Patern_ID = " & Val(MultiColumnCombo3.Value) & " and TN_TrainPerson.Reason  is null"

            Else

                ' Only this Thai, single-company variant also limits rows to PNT_Person.CompanyID.
                sql = "SELECT     TN_TrainPerson.PersonTrain_Pass, TN_TrainPerson.PersonID, PNT_Person.PersonCode, PNT_Person.Fnamet, " & _
                      "                      PNT_Person.Lnamet, TN_TrainPerson.Tmp_PersonID, TN_TrainPerson.PersonTrain_Point, " & _
                      "                      TN_TrainPerson.PersonTrain_Pass AS Expr1, TN_TrainPerson.PersonTrain_Grade, TN_TrainPerson.Reason, " & _
                      "                      TN_TrainPerson.Writepoint, TN_TrainPerson.Choicepoint, TN_TrainPerson.opperatorpoint, PNM_Cmb1.Cmb1NameT, " & _
                      "                      PNM_Cmb2.Cmb2NameT  " & _
                "FROM         TN_TrainPerson INNER JOIN " & _
                "                     PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID LEFT OUTER JOIN " & _
                "                     PNM_Cmb2 ON PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID LEFT OUTER JOIN " & _
                "                     PNM_Cmb1 ON PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID where PNT_Person.CompanyID = " & CompanyID & "" & _
                "  and Patern_ID = " & Val(Val(MultiColumnCombo3.Value)) & " and TN_TrainPerson.Reason  is null  "


            End If

        End If

        Try
            ds.Tables("Lastgridd").Clear()
        Catch ex As Exception
        End Try
        ' Once this table exists, OnCapture stops refusing scans. It is first created by a course
        ' pick, by F_Search, or after a successful scan.
        dagrid4.GetDataset(ds, sql, "Lastgridd")
        If LangRe = "E" Then

            GridEX5.RootTable.Columns(2).DataMember = "FnameE"
            GridEX5.RootTable.Columns(3).DataMember = "LnameE"
        End If
        GridEX5.DataSource = ds.Tables("Lastgridd")
    End Sub

    ''' <summary>
    ''' Reloads both grids for the chosen course. Because one Try covers both calls, an error in
    ''' getLastgrid skips getLastgridsdsd, and Lastgridd may never be created.
    ''' </summary>
    Private Sub MultiColumnCombo3_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiColumnCombo3.CloseUp
        Try

            getLastgrid()
            getLastgridsdsd()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the template cache with the same four queries as form load, reusing dsss from load
    ''' and the current Mixcompany. It is called whenever CheckBox1 changes.
    ''' </summary>
    Private Sub getperkkkk()
        ' FP_Table is emptied first so rows from the previous load are not fed into the new cache
        ' alongside the new query's rows.
        If ds_conFig.Tables.Contains("FP_Table") Then ds_conFig.Tables("FP_Table").Clear()
        If dsss = "unaka" Then
            If Mixcompany = True Then
                Try
                    sqlStr = " SELECT     PNT_Person.PersonID, PNT_Person.PersonCode, PNT_Person.PersonCardID, FCT_PersonFinger.Template, " & _
                             "                      PNT_Person.FnameT, PNT_Person.LnameT, FCT_PersonFinger.fingerID " & _
                             "FROM         PNT_Person INNER JOIN " & _
                             "                     FCT_PersonFinger ON PNT_Person.PersonCardID = FCT_PersonFinger.PersonCardID"
                    da_conFig.GetDataset(ds_conFig, sqlStr, "FP_Table")
                Catch ex As Exception

                End Try
            Else
                Try
                    sqlStr = "SELECT     PNT_Person.PersonID, PNT_Person.PersonCode, PNT_Person.PersonCardID, FCT_PersonFinger.Template, " & _
                               "                      PNT_Person.FnameT, PNT_Person.LnameT, FCT_PersonFinger.fingerID " & _
                               "FROM         PNT_Person INNER JOIN " & _
                               "                     FCT_PersonFinger ON PNT_Person.PersonCardID = FCT_PersonFinger.PersonCardID where PNT_Person.companyid = " & CompanyID
                    da_conFig.GetDataset(ds_conFig, sqlStr, "FP_Table")
                Catch ex As Exception

                End Try

            End If
        Else
            If Mixcompany = True Then
                Try
                    sqlStr = " SELECT     FCT_Person.PersonID, FCT_Person.PersonCode, FCT_Person.PersonCardID, FCT_PersonFinger.Template, FCT_Person.FnameT, FCT_Person.LnameT ,FCT_PersonFinger.fingerid " & _
                   "FROM         FCT_Person INNER JOIN FCT_PersonFinger ON FCT_Person.PersonCardID = FCT_PersonFinger.PersonCardID "
                    da_conFig.GetDataset(ds_conFig, sqlStr, "FP_Table")
                Catch ex As Exception

                End Try
            Else
                Try
                    sqlStr = " SELECT     FCT_Person.PersonID, FCT_Person.PersonCode, FCT_Person.PersonCardID, FCT_PersonFinger.Template, FCT_Person.FnameT, FCT_Person.LnameT ,FCT_PersonFinger.fingerid " & _
                    "FROM         FCT_Person INNER JOIN FCT_PersonFinger ON FCT_Person.PersonCardID = FCT_PersonFinger.PersonCardID where Fct_person.idcompany = " & CompanyID
                    da_conFig.GetDataset(ds_conFig, sqlStr, "FP_Table")
                Catch ex As Exception

                End Try

            End If
        End If

        ' A new cache handle is created and the ids restart at 0, so the arrays are rewritten to
        ' match the new id order.
        FingerCount = 0
        fpcHandle = ZKFPEngX1.CreateFPCacheDB()
        For Each dr In ds_conFig.Tables("FP_Table").Rows
            gg = dr("Template") & ""

            ZKFPEngX1.AddRegTemplateStrToFPCacheDB(fpcHandle, FingerCount, gg)

            ReDim Preserve FFingerNames(FingerCount + 1)
            FFingerNames(FingerCount) = dr("PersonCardID") & ""
            ReDim Preserve FNames(FingerCount + 1)
            FNames(FingerCount) = dr("FnameT") & "   " & dr("LnameT")
            FingerCount = FingerCount + 1
        Next
    End Sub
    ''' <summary>
    ''' The checkbox sets the global Mixcompany, rebuilds the cache for all companies or only
    ''' CompanyID, and enables the company combo only in all-company mode.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            Mixcompany = True
            getperkkkk()
            mcc_Company.Enabled = True
            Load_Com()
        Else
            Mixcompany = False
            getperkkkk()
            mcc_Company.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Fills the company combo and preselects the first row. An empty COM_Company table makes
    ''' Rows(0) throw.
    ''' </summary>
    Sub Load_Com()
        sqlStr = "SELECT ID_Company,Company_Code, Company_NameT, Company_NameE  FROM COM_Company "
        If ds_conFig.Tables.Contains("COM_Company") Then ds_conFig.Tables("COM_Company").Clear()
        da_conFig.GetDataset(ds_conFig, sqlStr, "COM_Company")
        mcc_Company.SetDataBinding(ds_conFig, "COM_Company")
        mcc_Company.Value = ds_conFig.Tables("COM_Company").Rows(0)("ID_Company")
    End Sub
    ''' <summary>
    ''' Prints the course attendance report through cry1. It sets the connection from the Trcyberhrm
    ''' DSN with TUID/TPW, the report file, the name formulas and the FROM/WHERE text, then sets
    ''' Action to 1.
    ''' </summary>
    Private Sub getreport()

        'คำสั่ง SQL 
        Dim IDCompany As Integer

        Dim frm As New FrmReportView
        frm._ReportFile = New ReportClass
        cry1.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW
        cry1.ReportFileName = Application.StartupPath & "\Report\reporttraining\rptPaternpersonAbsen1.rpt"
        Try
            If LangRe = "E" Then
                ' Formula slots 0, 3 and 5 carry the report title, the language flag and the
                ' company name. Each value is wrapped in single quotes inside the formula text.
                cry1.Formulas(0) = "TXT_ReportName = '" & rptTR1 & "'   "
                cry1.Formulas(3) = "langtr = 'E'   "
            Else
                cry1.Formulas(3) = "langtr = 'T'   "
                cry1.Formulas(0) = "TXT_ReportName = '" & rptTR & "'   "
            End If
            ' Single quotes in the company name are doubled so the quoted formula stays intact;
            ' A'B becomes A''B.
            cry1.Formulas(5) = "TXT_Company =  '" & Replace(Company, "'", "''") & "'   "
            ' With CheckBox1 checked, the report is limited to the company chosen in mcc_Company.
            ' Otherwise it covers the whole course.
            If CheckBox1.Checked = True Then
                ' ODBC outer-join escape { oj ... }: the nine joins are nested in parentheses,
                ' left-most first, with only TN_Tmppass joined as LEFT OUTER.
                sql = " FROM    { oj (((((((((TN_TrainPerson TN_TrainPerson INNER JOIN PNT_Person PNT_Person ON " & _
                      "       TN_TrainPerson.PersonID = PNT_Person.PersonID)    " & _
                      " INNER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                      "       TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID)    " & _
                      " LEFT OUTER JOIN TN_Tmppass TN_Tmppass ON " & _
                      "       TN_TrainPerson.Tmp_PersonID = TN_Tmppass.Tmp_PersonID)    " & _
                      " INNER JOIN TN_Organize TN_Organize ON " & _
                      "       TN_Patern__Course.Organize_ID = TN_Organize.Organize_ID)    " & _
                      " INNER JOIN TN_InstitueTrain TN_InstitueTrain ON " & _
                      "       TN_Patern__Course.InstitueTrainID = TN_InstitueTrain.InstitueTrainID)    " & _
                      " INNER JOIN TN_Type_Course TN_Type_Course ON " & _
                      "       TN_Patern__Course.Type_CourseID = TN_Type_Course.Type_CourseID)    " & _
                      " INNER JOIN TN_Type_Patern TN_Type_Patern ON " & _
                      "       TN_Patern__Course.TN_Type_PaternID = TN_Type_Patern.TN_Type_PaternID)    " & _
                      " INNER JOIN PNM_Initial PNM_Initial ON " & _
                      "       PNT_Person.InitialID = PNM_Initial.InitialID)    " & _
                      " INNER JOIN PNM_Cmb2 PNM_Cmb2 ON " & _
                      "       PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID)   " & _
                      " iNNER JOIN PNM_Position PNM_Position ON " & _
                      "       PNT_Person.PositionID = PNM_Position.PositionID}  " & _
                      " where  TN_Patern__Course.patern_id  = " & Val(Val(MultiColumnCombo3.Value)) & " and  PNT_Person.companyid = " & mcc_Company.Value & ""
            Else
                sql = " FROM    { oj (((((((((TN_TrainPerson TN_TrainPerson INNER JOIN PNT_Person PNT_Person ON " & _
                      "       TN_TrainPerson.PersonID = PNT_Person.PersonID)    " & _
                      " INNER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                      "       TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID)    " & _
                      " LEFT OUTER JOIN TN_Tmppass TN_Tmppass ON " & _
                      "       TN_TrainPerson.Tmp_PersonID = TN_Tmppass.Tmp_PersonID)    " & _
                      " INNER JOIN TN_Organize TN_Organize ON " & _
                      "       TN_Patern__Course.Organize_ID = TN_Organize.Organize_ID)    " & _
                      " INNER JOIN TN_InstitueTrain TN_InstitueTrain ON " & _
                      "       TN_Patern__Course.InstitueTrainID = TN_InstitueTrain.InstitueTrainID)    " & _
                      " INNER JOIN TN_Type_Course TN_Type_Course ON " & _
                      "       TN_Patern__Course.Type_CourseID = TN_Type_Course.Type_CourseID)    " & _
                      " INNER JOIN TN_Type_Patern TN_Type_Patern ON " & _
                      "       TN_Patern__Course.TN_Type_PaternID = TN_Type_Patern.TN_Type_PaternID)    " & _
                      " INNER JOIN PNM_Initial PNM_Initial ON " & _
                      "       PNT_Person.InitialID = PNM_Initial.InitialID)    " & _
                      " INNER JOIN PNM_Cmb2 PNM_Cmb2 ON " & _
                      "       PNT_Person.Cmb2ID = PNM_Cmb2.Cmb2ID)   " & _
                      " iNNER JOIN PNM_Position PNM_Position ON " & _
                      "       PNT_Person.PositionID = PNM_Position.PositionID}  " & _
                      " where  TN_Patern__Course.patern_id  = " & Val(Val(MultiColumnCombo3.Value)) & " "
            End If


            cry1.SQLQuery = sql
            cry1.WindowShowPrintBtn = True

            ' On failure the same query is set again and Action is retried once. A second failure
            ' is absorbed by the outer Try.
            Try
                cry1.Action = 1

            Catch ex As Exception
                cry1.SQLQuery = sql
                cry1.Action = 1
            End Try

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' This is the handler actually wired to Button1, and it prints the report.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        getreport()

    End Sub
End Class
