Imports System.Linq
Imports System.Reflection
Imports AxZKFPEngXControl
Imports WindowsApplication1

''' <summary>Columns the login's DDL (frmLogin.SchemaUpgrade.vb addf, both engines) adds and the training forms read.</summary>
Friend Module TrainingLoginDdl
    Friend Sub Run()
        TestDb.Connect()
        For Each s As String In {"pretest_point float", "posttest_point float", "Out_time varchar(200)", "opperatorpoint float",
                                 "Writepoint float", "Choicepoint float", "bookapp varchar(200)", "noapp varchar(200)", "dateapp datetime"}
            Try
                Exec(" ALTER TABLE  TN_TrainPerson  Add " & s & " NULL ")
            Catch ex As Exception
            End Try
        Next
        For Each s As String In {"TN_Patern__Course Add Ftfy1 bit default 0", "TN_Patern__Course Add Ftfy2 bit default 0",
                                 "TN_Tmppass Add Tmp_PassNamee varchar (200) NULL", "TN_Budget Add oy Numeric NULL",
                                 "TN_Budget1 Add oy Numeric NULL", "TN_Budget2 Add oy Numeric NULL"}
            Try
                Exec(" ALTER TABLE " & s)
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>A company's own people and course runs, made afresh for a test.</summary>
    Friend Function NewCompany(ByVal company As Integer) As Integer
        Run()
        Exec("delete from TN_TrainPerson where Patern_ID in (select Patern_ID from TN_Patern__Course where CompanyID = ?)", company)
        Exec("delete from TN_TrainPerson where PersonID in (select PersonID from PNT_Person where CompanyID = ?)", company)
        Exec("delete from TN_Patern__Course where CompanyID = ?", company)
        Exec("delete from PNT_Person where CompanyID = ?", company)
        Module1.CompanyID = company
        Module1.companygao = company
        Module1.Mixcompany = False
        Module1.WhereUser = "1=1"
        Return company
    End Function

    Friend Sub AddPerson(ByVal id As Integer, ByVal company As Integer, ByVal code As String)
        Exec("insert into PNT_Person (PersonID, PersonCode, PersonCardID, CompanyID, FnameT, LnameT, FnameE, LnameE, ResignStatus, ChkDeletePerson) values (?, ?, ?, ?, ?, ?, ?, ?, true, true)",
             id, code, "C" & code, company, "ชื่อ" & code, "สกุล" & code, "Name" & code, "Surname" & code)
    End Sub

    Friend Function AddRun(ByVal company As Integer, ByVal name As String, ByVal day As Date) As Integer
        Dim d As String = "'" & day.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture) & "'"
        Exec("insert into TN_Patern__Course (Patern_Name, Patern_N, Patern_Date, Patern_End, Patern_Hour, Trainstatus, CompanyID) values (?, 1, " & d & ", " & d & ", 3, false, ?)",
             name, company)
        Return CInt(Scalar("select Patern_ID from TN_Patern__Course where Patern_Name = ? and CompanyID = ?", name, company))
    End Function

    ''' <summary>A run at 09:00 with the venue, organiser and types that Frmfind's searches by date and time join.</summary>
    Friend Function AddTimedRun(ByVal company As Integer, ByVal name As String, ByVal day As Date) As Integer
        Dim run As Integer = AddRun(company, name, day)
        Dim ids As New List(Of Object)
        For Each t As String In {"TN_InstitueTrain (InstitueTrainNameT) values ('h30') returning InstitueTrainID", "TN_Organize (Organize_NameT) values ('h30') returning Organize_ID",
                                 "TN_Type_Patern (TN_Type_PaternName) values ('h30') returning TN_Type_PaternID", "TN_Type_Course (Type_CourseNameT) values ('h30') returning Type_CourseID"}
            ids.Add(Scalar("insert into " & t))
        Next
        Exec("update TN_Patern__Course set Patern_Time = Patern_Date + time '09:00', InstitueTrainID = ?, Organize_ID = ?, TN_Type_PaternID = ?, Type_CourseID = ? where Patern_ID = ?", ids(0), ids(1), ids(2), ids(3), run)
        Return run
    End Function

    ''' <summary>
    ''' On the next Frmfind: searches by each way given (12 by date, 13 by start time, 8 by venue) for a run on day at 09:00, keeps the
    ''' number found each time and double-clicks the first row. The dialog is closed also when a search fails, so the test goes on to its checks.
    ''' </summary>
    Friend Function FindAndPick(ByVal d As Dialogs, ByVal day As Date, ParamArray ways() As Integer) As List(Of Integer)
        Dim found As New List(Of Integer)
        d.OnForm(Of Frmfind)(Sub(x)
                                 Try
                                     x.CalendarCombo1.Value = day
                                     x.Caltime.Value = day.Date.AddHours(9)
                                     x.txtFind.Text = "h30"
                                     For Each way As Integer In ways
                                         x.mccSelect.Value = way
                                         x.bttFind.PerformClick()
                                         found.Add(x.gexfind.RecordCount)
                                     Next
                                     User.DoubleClick(x.gexfind, New Drawing.Point(10, x.gexfind.ColumnHeadersHeight + 5))
                                 Finally
                                     x.Close()
                                 End Try
                             End Sub)
        Return found
    End Function

    Friend Sub Enrol(ByVal person As Integer, ByVal run As Integer, Optional ByVal attended As Boolean = False)
        Exec("insert into TN_TrainPerson (PersonID, Patern_ID, Tmp_status) values (?, ?, " & If(attended, "true", "false") & ")", person, run)
    End Sub

    ''' <summary>What closing a combo's list raises (the CloseUp the forms handle).</summary>
    Friend Sub CloseUp(ByVal c As ComboBox)
        GetType(ComboBox).GetMethod("OnDropDownClosed", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub
End Module

''' <summary>Record employees after training (Frmyyypass, then FrmTrainingPass as an MDI child).</summary>
Public Class TrainingPassTests
    <Fact>
    Public Sub ResultsRecordedForParticipants_AreReadBack()
        Dim co As Integer = NewCompany(9115)
        AddPerson(911501, co, "H9T1")
        AddPerson(911502, co, "H9T2")
        Dim run As Integer = AddRun(co, "H9 หลักสูตรผลการอบรม", New Date(2031, 3, 5))
        Enrol(911501, run)
        Enrol(911502, run)
        Exec("delete from TN_Tmppass where Tmp_PassName = 'H9 ผ่าน'")
        Exec("insert into TN_Tmppass (Tmp_PassName) values ('H9 ผ่าน')")
        Dim pass As Integer = CInt(Scalar("select Tmp_PersonID from TN_Tmppass where Tmp_PassName = 'H9 ผ่าน'"))

        Using d As New Dialogs()
            d.OnForm(Of Frmyyypass)(Sub(y)
                                        y.ccmYear.Value = New Date(2031, 1, 1)
                                        y.Button1.PerformClick()
                                    End Sub)
            Dim dlg As New Frmyyypass
            dlg.ShowDialog()
        End Using
        Assert.Equal("2031", Chkpaty1)

        Using mdi As New Form With {.IsMdiContainer = True}
            mdi.Show()
            Dim f As New FrmTrainingPass With {.MdiParent = mdi}
            f.Show()
            Assert.Equal(1, f.MultiColumnCombo1.Items.Count)
            f.MultiColumnCombo1.Value = run
            Assert.Equal(2, f.GridEX1.RecordCount)
            f.GridEX1.Row = 0
            f.GridEX1.SetValue("Tmp_status", True)
            f.GridEX1.SetValue("pretest_point", 40)
            f.GridEX1.SetValue("posttest_point", 85)
            f.GridEX1.SetValue("PersonTrain_Grade", "A")
            f.GridEX1.SetValue("Tmp_PersonID", pass)
            f.GridEX1.SetValue("Reason", "ดีมาก")
            Using d As New Dialogs()
                f.Button1.PerformClick()
                Assert.Single(d.Messages)
            End Using
            f.Close()

            Dim again As New FrmTrainingPass With {.MdiParent = mdi}
            again.Show()
            again.MultiColumnCombo1.Value = run
            again.GridEX1.Row = 0
            Assert.Equal(True, again.GridEX1.GetValue("Tmp_status"))
            Assert.Equal(85.0, CDbl(again.GridEX1.GetValue("posttest_point")))
            Assert.Equal(pass, CInt(again.GridEX1.GetValue("Tmp_PersonID")))
            again.GridEX1.Row = 1
            Assert.True(IsDBNull(again.GridEX1.GetValue("posttest_point")))
            again.Close()
        End Using
        Assert.Equal("40|A|ดีมาก", Scalar("select cast(pretest_point as integer) || '|' || PersonTrain_Grade || '|' || Reason from TN_TrainPerson where PersonID = 911501"))
    End Sub

    ''' <summary>Edition 1's main window as it starts, the MDI parent the form is shown in.</summary>
    Private Shared ReadOnly MainSize As New Drawing.Size(792, 566)

    ''' <summary>FrmTrainingPass docked in the main window, as the menus open it, on a run.</summary>
    Private Shared Function ShowRun(ByVal mdi As Form, ByVal run As Integer) As FrmTrainingPass
        mdi.Show()
        Dim f As New FrmTrainingPass With {.MdiParent = mdi}
        f.Show()
        f.Dock = DockStyle.Fill
        f.MultiColumnCombo1.Value = run
        Return f
    End Function

    ''' <summary>A remark typed in one row, then at once a click on another row's "attended" box, a score typed in a third row, and the first row's box clicked with a release that comes before the move: all are saved.</summary>
    <Fact>
    Public Sub RemarkBeingTyped_ThenAnotherRowsBoxClicked_BothAreSaved()
        Dim co As Integer = NewCompany(9126)
        AddPerson(912601, co, "H26A")
        AddPerson(912602, co, "H26B")
        AddPerson(912603, co, "H26C")
        Dim run As Integer = AddRun(co, "H26 หลักสูตร", New Date(2031, 4, 5))
        Enrol(912601, run)
        Enrol(912602, run)
        Enrol(912603, run)
        Using mdi As New Form With {.IsMdiContainer = True, .Size = MainSize}, d As New Dialogs()
            Dim f As FrmTrainingPass = ShowRun(mdi, run)
            f.GridEX1.Row = 0
            User.TypeIn(f.GridEX1, "Reason", "Z")
            Dim r As Drawing.Rectangle = f.GridEX1.GetCellDisplayRectangle(CType(f.GridEX1, DataGridView).Columns("Tmp_status").Index, 1, False)
            User.Click(f.GridEX1, New Drawing.Point(r.X + r.Width \ 2, r.Y + r.Height \ 2))
            r = f.GridEX1.GetCellDisplayRectangle(CType(f.GridEX1, DataGridView).Columns("pretest_point").Index, 2, False)
            User.Click(f.GridEX1, New Drawing.Point(r.X + 3, r.Y + 3))
            User.TypeIn(f.GridEX1, "pretest_point", "60")
            r = f.GridEX1.GetCellDisplayRectangle(CType(f.GridEX1, DataGridView).Columns("Tmp_status").Index, 0, False)
            User.Click(f.GridEX1, New Drawing.Point(r.X + r.Width \ 2, r.Y + r.Height \ 2), True)
            f.Button1.PerformClick()
            f.Close()
        End Using
        Assert.Equal("Z|true", Scalar("select Reason || '|' || Tmp_status::text from TN_TrainPerson where PersonID = 912601"))
        Assert.Equal("true", Scalar("select Tmp_status::text from TN_TrainPerson where PersonID = 912602"))
        Assert.Equal(60.0, CDbl(Scalar("select pretest_point from TN_TrainPerson where PersonID = 912603")))
    End Sub

    ''' <summary>At the main window's size the last column, the remark, is brought into view with the scroll bar's arrow, then typed in and saved.</summary>
    <Fact>
    Public Sub RemarkColumn_IsReachedWithTheScrollBar()
        Dim co As Integer = NewCompany(9129)
        AddPerson(912901, co, "H29A")
        Dim run As Integer = AddRun(co, "H29 หลักสูตร", New Date(2031, 4, 6))
        Enrol(912901, run)
        Using mdi As New Form With {.IsMdiContainer = True, .Size = MainSize}, d As New Dialogs()
            Dim f As FrmTrainingPass = ShowRun(mdi, run)
            Dim g As DataGridView = f.GridEX1
            Dim bar As HScrollBar = g.Controls.OfType(Of HScrollBar)().First()
            For i As Integer = 1 To 15
                User.Click(bar, New Drawing.Point(bar.Width - 5, bar.Height \ 2))
            Next
            Dim r As Drawing.Rectangle = g.GetCellDisplayRectangle(g.Columns("Reason").Index, 0, False)
            Assert.InRange(r.Right, 1, bar.Right)
            User.TypeIn(f.GridEX1, "Reason", "R29")
            f.Button1.PerformClick()
            f.Close()
        End Using
        Assert.Equal("R29", Scalar("select Reason from TN_TrainPerson where PersonID = 912901"))
    End Sub

    ''' <summary>A run is found by its start time through the form's search (Frmfind, by time) and picked with a double-click.</summary>
    <Fact>
    Public Sub RunFoundByStartTime_IsPicked()
        Dim co As Integer = NewCompany(9130)
        Dim run As Integer = AddTimedRun(co, "H30 หลักสูตร", New Date(2031, 4, 7))
        Chkpaty1 = "2031"
        Using mdi As New Form With {.IsMdiContainer = True}, d As New Dialogs()
            mdi.Show()
            Dim f As New FrmTrainingPass With {.MdiParent = mdi}
            f.Show()
            Dim found As List(Of Integer) = FindAndPick(d, New Date(2031, 4, 7), 13)
            f.Button4.PerformClick()
            Assert.Equal({1}, found)
            Assert.Equal(run, CInt(f.MultiColumnCombo1.Value))
            f.Close()
        End Using
    End Sub
End Class

''' <summary>Attendance by fingerprint (frmTimeURU) through the reader stand-in's capture event.</summary>
Public Class FingerScanTests
    <Fact>
    Public Sub ArrivalAndAfterTrainingScans_AreRecorded_AndAPersonNotInTheCourseIsRefused()
        Dim co As Integer = NewCompany(9119)
        Exec("delete from FCT_Person where IDCompany = ?", co)
        Exec("delete from FCT_PersonFinger where PersonCardID like 'CH9S%'")
        For i As Integer = 1 To 3
            AddPerson(911900 + i, co, "H9S" & i)
            Exec("insert into FCT_Person (PersonID, PersonCode, PersonCardID, FnameT, LnameT, IDCompany) values (?, ?, ?, ?, ?, ?)",
                 911900 + i, "H9S" & i, "CH9S" & i, "ชื่อH9S" & i, "สกุลH9S" & i, co)
            Exec("insert into FCT_PersonFinger (PersonCardID, fingerID, Template) values (?, 0, ?)", "CH9S" & i, "TPL-H9S" & i)
        Next
        Dim run As Integer = AddRun(co, "H9 หลักสูตรสแกนนิ้ว", Today)
        Enrol(911901, run)
        Dim other As Integer = AddRun(co, "H9 หลักสูตรสแกนนิ้วรอบสอง", Today)
        Enrol(911902, other)
        Chkpaty1 = "" ' no year chosen before in another window (Frmfind would list only its runs)

        Using d As New Dialogs()
            Dim f As New frmTimeURU
            f.Show()
            f.ZKFPEngX1.RaiseOnCapture(New IZKFPEngXEvents_OnCaptureEvent("TPL-H9S1"))
            Assert.Equal("กรุณาเลือกข้อมูล!!!", d.Messages.Last())
            f.MultiColumnCombo3.Value = run
            CloseUp(f.MultiColumnCombo3)
            f.RadioButton1.Checked = True
            f.ZKFPEngX1.RaiseOnCapture(New IZKFPEngXEvents_OnCaptureEvent("TPL-H9S1"))
            f.ZKFPEngX1.RaiseOnCapture(New IZKFPEngXEvents_OnCaptureEvent("TPL-H9S2"))
            f.RadioButton2.Checked = True
            f.ZKFPEngX1.RaiseOnCapture(New IZKFPEngXEvents_OnCaptureEvent("TPL-H9S1"))
            Dim shown As Integer = d.Messages.Count
            f.ZKFPEngX1.RaiseOnCapture(New IZKFPEngXEvents_OnCaptureEvent("TPL-H9S3"))
            Assert.Equal("คุณไม่ได้แสกนเวลาเข้า จึงไม่สามารถแสกนเวลาหลังอบรมได้!!!", d.Messages(shown))
            Assert.Equal(2, f.GridEX4.RecordCount)
            ' The next run is picked through Frmfind; an arrival there is recorded, as when picked in the combo.
            d.OnForm(Of Frmfind)(Sub(x)
                                     x.txtFind.Text = "H9 หลักสูตรสแกนนิ้วรอบสอง"
                                     x.bttFind.PerformClick()
                                     GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(x.gexfind, {EventArgs.Empty})
                                 End Sub)
            f.Button4.PerformClick()
            f.RadioButton1.Checked = True
            f.ZKFPEngX1.RaiseOnCapture(New IZKFPEngXEvents_OnCaptureEvent("TPL-H9S2"))
            f.Close()
        End Using
        Assert.EndsWith("แสกนนิ้วมือเข้าร่วมการอบรม", Scalar("select Reason from TN_TrainPerson where PersonID = 911902 and Patern_ID = ?", other))
        Assert.EndsWith("แสกนนิ้วมือเข้าร่วมการอบรม", Scalar("select Reason from TN_TrainPerson where PersonID = 911901 and Tmp_status = true"))
        Assert.EndsWith("แสกนนิ้วมือหลังการอบรม", Scalar("select Out_time from TN_TrainPerson where PersonID = 911901"))
        Assert.EndsWith("แสกนนิ้วมือเข้าร่วมการอบรม", Scalar("select Reason from TN_TrainPerson where PersonID = 911902 and Patern_ID = ? and Tmp_status = true", run))
        Assert.Equal("0", Scalar("select count(*) from TN_TrainPerson where PersonID = 911903"))
    End Sub

    ''' <summary>frmTimeURU lists runs of any year: Frmfind finds the run by its date, by its start time and, twice in a row, by its venue.</summary>
    <Fact>
    Public Sub RunFoundByDateAndByTime_IsPicked()
        Dim co As Integer = NewCompany(9132)
        Dim run As Integer = AddTimedRun(co, "H32 หลักสูตร", New Date(2032, 5, 3))
        Using d As New Dialogs()
            Dim f As New frmTimeURU
            f.Show()
            Dim found As List(Of Integer) = FindAndPick(d, New Date(2032, 5, 3), 12, 13, 8, 8)
            f.Button4.PerformClick()
            Assert.Equal({1, 1, 1, 1}, found)
            Assert.Equal(run, CInt(f.MultiColumnCombo3.Value))
            f.Close()
        End Using
    End Sub
End Class
