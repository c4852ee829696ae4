Imports System.Linq
Imports WindowsApplication1

''' <summary>The year's training schedule (Frmyyydet, FrmPlanndet) and the sub-forms it opens.</summary>
Public Class ScheduleTests
    Private Const Co As Integer = 8808
    Private Shared grp, course, typ, prof, pass, role As Integer

    Private Shared Function Master(ByVal table As String, ByVal id As String, ByVal name As String, ByVal value As String) As Integer
        Exec("delete from " & table & " where " & name & " = ?", value)
        Exec("insert into " & table & " (" & name & ") values (?)", value)
        Return CInt(Scalar("select max(" & id & ") from " & table & " where " & name & " = ?", value))
    End Function

    Public Sub New()
        TestDb.Connect()
        ' What the login's DDL (frmLogin.vb UpdateSybase, frmLogin.SchemaUpgrade.vb addf) makes on the SQL Anywhere path.
        For Each ddl As String In {" ALTER TABLE  TN_Patern__Course  Add showweb  bit  default 0   ", " ALTER TABLE  TN_Patern__Course  Add Ftfy1  bit  default 0   ",
                " ALTER TABLE  TN_Patern__Course  Add Ftfy2  bit  default 0  ", " ALTER TABLE  TN_Patern__Course  Add mixsee  bit  default 0   ",
                " ALTER TABLE  TN_Patern__Course  Add Chkretrain  bit  default 0   ", " ALTER TABLE  TN_Patern__Course  Add reday  Numeric  NULL ",
                " ALTER TABLE  TN_Patern__Course  Add redate  datetime  NULL ", " ALTER TABLE  TN_Patern__Course  Add Trainpasspoint  varchar (20)  NULL ",
                "create table TN_LastPersonTest (id_last numeric(18) identity, idperson numeric(18) null, personid numeric(18) null, reasonlast varchar(250) null, laststa bit null, patern_id numeric(18) null, levelper numeric(18) null, constraint PK_TN_LastPersonTest primary key clustered (id_last));",
                "create table TN_PerSontest (idperson numeric(18) identity, idtype numeric(18) null, personid numeric(18) null, patern_id numeric(18) null, levelper numeric(18) null, constraint PK_TN_PerSontest primary key clustered (idperson));",
                "create table TN_PercentGrade (Percent_id numeric(18) identity, percentG varchar(50) null, Grade varchar(50) null, Tmp_PersonID numeric(18) null, patern_id numeric(18) null, percentto varchar(50) null, pointg varchar(50) null, pointto varchar(50) null, constraint PK_TN_PercentGrade primary key clustered (Percent_id));",
                "create table TN_Typeperson (idtype numeric(18) identity, typename varchar(1200) null, typesta bit null, constraint PK_TN_Typeperson primary key clustered (idtype));"}
            Try
                Exec(ddl)
            Catch ex As Exception
            End Try
        Next
        For Each s In {"delete from TN_LastPersonTest where personid between 880801 and 880803",
                       "delete from TN_PerSontest where personid between 880801 and 880803",
                       "delete from TN_TrainPerson where PersonID between 880801 and 880803",
                       "delete from TN_Patern_Professor where Patern_ID in (select Patern_ID from TN_Patern__Course where CompanyID = 8808)",
                       "delete from TN_PercentGrade where patern_id in (select Patern_ID from TN_Patern__Course where CompanyID = 8808)",
                       "delete from TN_Patern__Course where CompanyID = 8808",
                       "delete from PNT_Person where PersonID between 880801 and 880803"}
            Exec(s)
        Next
        For i = 1 To 3
            Exec("insert into PNT_Person (PersonID, PersonCode, CompanyID, FnameT, LnameT, IdentityID, ResignStatus, ChkDeletePerson) values (?, ?, 8808, ?, 'ทดสอบ', ?, 1, 1)", 880800 + i, "H8" & i, "คน" & i, "880800000000" & i)
        Next
        ' Master rows get the ids their tables give (some screens take Max of an id).
        grp = Master("TN_GroupCourse", "Group_ID", "Group_Name", "หมวด h8")
        course = Master("TN_Course", "Course_ID", "Course_Name", "หัวข้อ h8")
        Exec("update TN_Course set Group_ID = ?, Course_Code = 'C8' where Course_ID = ?", grp, course)
        typ = Master("TN_Type_Course", "Type_CourseID", "Type_CourseNameT", "ภายใน h8")
        prof = Master("TN_Professor", "Professor_ID", "Professor_NameT", "วิทยากร h8")
        pass = Master("TN_Tmppass", "Tmp_PersonID", "Tmp_PassName", "ผ่าน h8")
        role = Master("TN_Typeperson", "idtype", "typename", "ผู้ประเมินพนักงาน h8")
        Module1.CompanyID = Co
        Module1.companygao = Co
        Module1.Mixcompany = False
        Module1.UserID = "1"
        Module1.WhereUser = "1=1"
        Module1.cExecute = New connExecute
    End Sub

    ''' <summary>Opens the schedule as FrmMain's data menu does (E1); eco applies what frmMainEco.TR1_3 hides.</summary>
    Private Shared Function Open(ByVal year As Integer, Optional ByVal eco As Boolean = False) As FrmPlanndet
        Using New Dialogs().OnForm(Of Frmyyydet)(Sub(y)
                                                     y.ccmYear.Value = New Date(year, 6, 1)
                                                     y.Button1.PerformClick()
                                                 End Sub)
            Dim f As New Frmyyydet
            f.ShowDialog()
        End Using
        Dim main As New Form With {.IsMdiContainer = True}
        Dim frm As New FrmPlanndet
        frm.MdiParent = main
        If eco Then
            frm.Dock = DockStyle.Fill
            frm.Label20.Visible = False : frm.TextBox1.Visible = False
            frm.CheckBox6.Visible = False : frm.CheckBox7.Visible = False
            frm.TabControl1.Controls.Remove(frm.TabPage4) : frm.TabControl1.Controls.Remove(frm.TabPage5)
            frm.GroupBox18.Visible = False : frm.GroupBox9.Visible = False : frm.RadioButton8.Visible = False
            frm.TabPage2.Text = "ข้อมูลการอบรม" : frm.R_Button18.Visible = False : frm.RadioButton4.Visible = False
        End If
        main.Show()
        frm.Show()
        If eco Then
            frm.TextBox10.Height = frm.XpGradientPanel3.Height - 50 : frm.TextBox5.Height = frm.XpGradientPanel3.Height - 50
            frm.CheckBox8.Visible = False : frm.RadioButton5.Left = 173 : frm.CheckBox3.Visible = False
            frm.Label4.Visible = False : frm.CalendarCombo3.Visible = False
        Else
            frm.Dock = DockStyle.Fill
        End If
        Return frm
    End Function

    ''' <summary>What leaving a field does: its value goes into the row it is bound to.</summary>
    Private Shared Sub Typed(ParamArray ByVal ctrls() As Control)
        For Each c As Control In ctrls
            For Each b As Binding In c.DataBindings
                b.WriteValue()
            Next
        Next
    End Sub

    ''' <summary>Fills the run's required fields and saves it.</summary>
    Private Shared Sub NewRun(ByVal f As FrmPlanndet, ByVal year As Integer, ByVal name As String)
        f.Button1.PerformClick()
        f.MultiColumnCombo2.Value = grp
        f.MccCourse.Value = course
        f.TextBox4.Text = name
        f.CalendarCombo1.Value = New Date(year, 3, 2)
        f.CalendarCombo2.Value = New Date(year, 3, 3)
        f.Caltime.Value = New Date(year, 3, 2, 9, 0, 0)
        f.Mcctype1.Value = typ
        f.TextBox3.Text = "12"
        f.TextBox6.Text = "5000"
        Typed(f.MultiColumnCombo2, f.MccCourse, f.TextBox4, f.CalendarCombo1, f.CalendarCombo2, f.Caltime, f.Mcctype1, f.TextBox3, f.TextBox6)
        Using d As New Dialogs()
            f.Button2.PerformClick()
            Assert.Equal({"บันทึกเรียบร้อย"}, d.Messages)
        End Using
    End Sub

    ''' <summary>Runs act on the dialog T when the button opens it; a failure closes the dialog and is thrown here.</summary>
    Private Shared Function OnDialog(Of T As Form)(ByVal button As Button, ByVal act As Action(Of T)) As List(Of String)
        Dim err As Exception = Nothing
        Using d As New Dialogs()
            ' Queued, so that the message boxes the dialog opens are answered while it runs.
            d.OnForm(Of T)(Sub(x) x.BeginInvoke(Sub()
                                                    Try
                                                        act(x)
                                                    Catch ex As Exception
                                                        err = ex
                                                        x.Close()
                                                    End Try
                                                End Sub))
            button.PerformClick()
            If err IsNot Nothing Then Throw New Exception("in " & GetType(T).Name, err)
            Return d.Messages
        End Using
    End Function

    Private Shared Function RunID() As Integer
        Return CInt(Scalar("select max(Patern_ID) from TN_Patern__Course where CompanyID = 8808"))
    End Function

    Private Shared Function Col(ByVal g As Janus.Windows.GridEX.GridEX, ByVal member As String) As Janus.Windows.GridEX.GridEXColumn
        Return g.RootTable.Columns.Cast(Of Janus.Windows.GridEX.GridEXColumn)().First(Function(x) String.Equals(x.DataMember, member, StringComparison.OrdinalIgnoreCase))
    End Function

    Private Shared Sub Pick(ByVal g As Janus.Windows.GridEX.GridEX, ByVal personID As Integer)
        Assert.True(g.Find(Col(g, "PersonID"), Janus.Windows.GridEX.ConditionOperator.Equal, personID, -1, 1))
    End Sub

    <Fact>
    Public Sub RunWithLecturerAndParticipants_IsSavedAndReadBack_FromEcoMenu()
        Dim f = Open(2031, eco:=True)
        NewRun(f, 2031, "หลักสูตร h8")
        Dim id = RunID()
        Assert.Equal("1|100|12|5000|" & course & "|false", Scalar("select Patern_N || '|' || Patern_Point || '|' || Patern_Hour || '|' || Patern_Budget || '|' || Course_ID || '|' || Trainstatus from TN_Patern__Course where Patern_ID = ?", id))
        f.TabControl1.SelectedTab = f.TabPage3
        f.MultiColumnCombo3.Value = prof
        f.Button5.PerformClick()
        f.TabControl1.SelectedTab = f.TabPage6
        ' ">" twice from the top moves the first two; the third stays until ">>".
        f.Button27.PerformClick()
        f.Button27.PerformClick()
        Assert.Equal(880803, CInt(f.GridEX5.GetValue("PersonID")))
        f.Button13.PerformClick()
        Using d As New Dialogs()
            f.Button16.PerformClick()
        End Using
        Assert.Equal("3", Scalar("select count(*) from TN_TrainPerson where Patern_ID = ? and Tmp_status = 0", id))
        Assert.Equal(prof & "", Scalar("select Professor_ID from TN_Patern_Professor where Patern_ID = ?", id))
        f.Close()

        f = Open(2031)
        Assert.Equal(1, f.GridEX1.RowCount)
        Assert.Equal("หลักสูตร h8", f.TextBox4.Text)
        Assert.Equal(3, f.GridEX4.RowCount)
        Assert.Equal("วิทยากร h8", f.GridEX2.GetValue("Professor_NameT"))
        f.Close()
        f = Open(2030)
        Assert.Equal(0, f.GridEX1.RowCount)
        f.Close()
    End Sub

    <Fact>
    Public Sub Refusals_OfRunsAndParticipants()
        Dim f = Open(2032)
        Assert.True(f.Label3.Right <= f.CalendarCombo2.Left AndAlso f.Label6.Right <= f.Caltimeend.Left) ' the end date and time show whole
        f.Button1.PerformClick()
        Using d As New Dialogs()
            f.Button2.PerformClick()
            f.MultiColumnCombo2.Value = grp
            f.MccCourse.Value = course
            f.TextBox4.Text = "ไม่มีวันที่"
            f.Button2.PerformClick()
            ' Up on the blank start date and time gives them the date shown; the run is then saved.
            User.Press(f.CalendarCombo1, Keys.Up)
            User.Press(f.Caltime, Keys.Up)
            f.Mcctype1.Value = typ
            Typed(f.MultiColumnCombo2, f.MccCourse, f.TextBox4, f.CalendarCombo1, f.Caltime, f.Mcctype1)
            f.Button2.PerformClick()
            Assert.Equal({"กรุณาเลือก หมวดการอบรม", "กรุณากำหนดวันที่!!!", "บันทึกเรียบร้อย"}, d.Messages)
        End Using
        ' The date alone; the time picker keeps its time, in whole minutes as its format shows.
        Assert.Equal(f.CalendarCombo1.Value.ToString("yyyy-MM-dd 00:00|") & f.Caltime.Value.ToString("HH:mm:00"), Scalar("select to_char(Patern_Date, 'YYYY-MM-DD HH24:MI|') || to_char(Patern_Time, 'HH24:MI:SS') from TN_Patern__Course where CompanyID = 8808"))
        f.Close()

        f = Open(2032)
        NewRun(f, 2032, "หลักสูตร h8 ก")
        f.TabControl1.SelectedTab = f.TabPage6
        Pick(f.GridEX5, 880801)
        f.Button27.PerformClick()
        Using d As New Dialogs()
            f.Button16.PerformClick()
            f.F_Search(880801)
            f.Button3.PerformClick()
            Exec("update TN_Patern__Course set Trainstatus = 1 where Patern_ID = ?", RunID())
            f.CheckBox3.Checked = True
            f.CheckBox3.Checked = False
            f.Button15.PerformClick()
            Assert.Equal({"บันทึกเรียบร้อย", "มีอยู่แล้ว", "ข้อมูลนี้ถูกใช้อยู่ ไม่สามารถลบได้", "ไม่สามารถลบได้"}, d.Messages)
        End Using
        Assert.Equal(1, f.GridEX4.RowCount)
        Assert.Equal("1", Scalar("select count(*) from TN_TrainPerson where Patern_ID = ?", RunID()))
        ' A new run left unsaved does not keep ออก from closing the screen.
        f.Button1.PerformClick()
        f.Button4.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub GradeBands_AreCopiedToARunWithTheSameScore_ThroughFrmsetgrade()
        Dim f = Open(2033)
        NewRun(f, 2033, "หลักสูตร h8 เกรด")
        Dim source = RunID()
        Exec("update TN_Patern__Course set Patern_Point = 88 where Patern_ID = ?", source)
        Exec("insert into TN_Patern__Course (Patern_Name, Patern_N, Patern_Date, Patern_Point, CompanyID, Trainstatus) values ('h8 other', 1, '2033-05-01', 88, 8808, 0)")
        Dim other = RunID()
        f.Close()
        f = Open(2033)
        f.TabControl1.SelectedTab = f.TabPage4
        f.GridEX3.MoveToNewRecord()
        f.GridEX3.SetValue("Grade", "A")
        f.GridEX3.SetValue("Tmp_PersonID", pass)
        f.GridEX3.SetValue("percentG", "80")
        f.GridEX3.SetValue("percentto", "100")
        f.GridEX3.UpdateData()
        Assert.Equal("A|" & pass, Scalar("select Grade || '|' || Tmp_PersonID from TN_PercentGrade where patern_id = ?", source))
        Dim shown As Integer
        OnDialog(Of Frmsetgrade)(f.Button9, Sub(g)
                                                shown = g.GridEX3.RowCount
                                                Assert.True(g.GridEX5.Find(Col(g.GridEX5, "Patern_Name"), Janus.Windows.GridEX.ConditionOperator.Equal, "h8 other", -1, 1))
                                                g.GridEX5.SetValue(Col(g.GridEX5, "Trainstatus"), True)
                                                g.GridEX5.UpdateData()
                                                g.Button1.PerformClick()
                                            End Sub)
        Assert.Equal(1, shown)
        Assert.Equal("A|80|100", Scalar("select Grade || '|' || percentG || '|' || percentto from TN_PercentGrade where patern_id = ?", other))
        f.Close()
    End Sub

    <Fact>
    Public Sub EvaluatorsStaff_AreChosenAndSaved_ThroughFrmpersontest()
        Dim f = Open(2034)
        NewRun(f, 2034, "หลักสูตร h8 ประเมิน")
        Dim id = RunID()
        f.TabControl1.SelectedTab = f.TabPage5
        f.MultiColumnCombo4.Value = 880801
        f.MultiColumnCombo5.Value = role
        f.Button11.PerformClick()
        Dim evaluator = Scalar("select idperson from TN_PerSontest where patern_id = ? and personid = 880801", id)
        Dim msgs = OnDialog(Of Frmpersontest)(f.Button17, Sub(p)
                                                              Pick(p.GridEX5, 880803)
                                                              p.Button27.PerformClick()
                                                              p.Button2.PerformClick()
                                                              p.CheckBox2.Checked = True
                                                              p.GridEX4.MoveToNewRecord()
                                                              p.GridEX4.SetValue(0, "NOCODE")
                                                              p.GridEX4.UpdateData()
                                                              p.Button1.PerformClick()
                                                          End Sub)
        Assert.Equal({"บันทึกเรียบร้อย", "ไม่มีรหัสพนักงานนี้"}, msgs)
        Assert.Equal("880803|" & evaluator, Scalar("select personid || '|' || idperson from TN_LastPersonTest where patern_id = ?", id))
        Using d As New Dialogs()
            f.Button12.PerformClick()
            Assert.Equal({"ข้อมูลนี้ถูกใช้อยู่ ไม่สามารถลบได้"}, d.Messages)
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub EmployeePicker_FindsByIdentityNumber_AndAddsToTheRun()
        Dim f = Open(2035)
        NewRun(f, 2035, "หลักสูตร h8 ค้นหา")
        f.TabControl1.SelectedTab = f.TabPage6
        OnDialog(Of FrmsearchT)(f.R_Button18, Sub(p)
                                                  p.ComboBox1.SelectedIndex = 7
                                                  p.RadioButton3.Checked = True
                                                  p.txtSearch.Text = "8808000000002"
                                                  p.Button1.PerformClick()
                                                  Assert.Equal(1, p.GridEX1.RowCount)
                                                  GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(p.GridEX1, {EventArgs.Empty})
                                              End Sub)
        Assert.Equal(1, f.GridEX4.RowCount)
        Assert.Equal(880802, CInt(f.GridEX4.GetValue("PersonID")))
        f.Close()
    End Sub
End Class
