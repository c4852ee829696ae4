Imports System.Linq
Imports WindowsApplication1

''' <summary>Tools (CyberTraining, FrmMain.ReportToolAndSettingMenus.vb and FrmMain.BudgetReportsAndDailyAlert.vb): the Excel export query, moving runs, the budget and period graphs.</summary>
Public Class ExportTests
    Private Shared ReadOnly Files As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "ExportTests")).FullName

    Public Sub New()
        TrainingLoginDdl.Run()
        Module1.CompanyID = 1
        Module1.MixSud = False
        For Each ddl As String In {"ALTER TABLE TN_Patern__Course Add b17 numeric NULL", "ALTER TABLE TN_Course Add Companyid numeric(18) null",
                                   "CREATE TABLE DBA.ADM_ExcelTN (ID_Excel numeric(18,0) NOT NULL DEFAULT autoincrement,Code_L integer NULL,Type_Columns varchar(5) NULL,Columns_Excel varchar(50) NULL," &
                                   "Columns_T varchar(50) NULL,Columns_E varchar(50) NULL,Join_Table varchar(2500) NULL,TN bit NULL,PN bit NULL,PR bit NULL,PRIMARY KEY (ID_Excel));"}
            Try
                Exec(ddl) ' as the login (frmLogin.SchemaUpgrade.vb addf) and Frmconfigtool's catalogue (Button4) make them
            Catch ex As Exception
            End Try
        Next
        For Each c As String() In {New String() {"PNT_Person.PersonCode", "รหัสพนักงาน", "Emp.Code"}, New String() {"PNT_Person.FnameT", "ชื่อ(ไทย)", "Name (Thai)"}, New String() {"-", "ข้อมูลพนักงาน", "Employee"}}
            If Scalar("select count(*) from ADM_ExcelTN where Code_L = 0 and Columns_Excel = ?", c(0)) = "0" Then
                Exec("insert into ADM_ExcelTN (Code_L, Type_Columns, Columns_Excel, Columns_T, Join_Table, TN, PN, Columns_E) values (0, 'NV', ?, ?, '', true, true, ?)", c(0), c(1), c(2))
            End If
        Next
        ' One employee with every lookup LoginTime.sqlForm joins, enrolled twice in one run.
        For Each t As String In {"PNM_Sex (SexID", "PNM_Position (PositionID", "PNM_Initial (InitialID", "PNM_Cmb1 (Cmb1ID", "PNM_Cmb2 (Cmb2ID", "PNM_Cmb3 (Cmb3ID", "PNM_Cmb4 (Cmb4ID", "PNM_Cmb5 (Cmb5ID", "PNM_Cmb6 (Cmb6ID"}
            Exec("insert into " & t & ") values (9160) on conflict do nothing")
        Next
        Exec("delete from TN_TrainPerson where PersonID = 9160")
        Exec("delete from PNT_Person where PersonID = 9160")
        Exec("insert into PNT_Person (PersonID, PersonCode, FnameT, CompanyID, SexID, PositionID, InitialID, Cmb1ID, Cmb2ID, Cmb3ID, Cmb4ID, Cmb5ID, Cmb6ID) " &
             "values (9160, 'X9160', 'ส่งออก', 1, 9160, 9160, 9160, 9160, 9160, 9160, 9160, 9160, 9160)")
    End Sub

    ''' <summary>Moves the catalogue list to a column and presses ">" (btt1), as the user picks it.</summary>
    Private Shared Sub Pick(ByVal f As frmExcel, ByVal column As String)
        Dim t As DataTable = CType(f.grd_Excel.DataSource, DataSet).Tables("Excel")
        For i As Integer = 0 To t.Rows.Count - 1
            If t.Rows(i)("Columns_Excel") & "" = column Then
                f.grd_Excel.Row = i
                f.btt1.PerformClick()
                Return
            End If
        Next
        Throw New ArgumentException(column)
    End Sub

    <Fact>
    Public Sub Query_BuiltInFrmExcel_IsShown_SentToExcel_AndSavedAsXml()
        Dim xml As String = IO.Path.Combine(Files, "export.xml")
        IO.File.Delete(xml)
        Dim rows As Integer = -1
        Using f As New frmExcel, d As New Dialogs()
            ' The export runs when its window is activated; Xvfb, with no window manager, activates none.
            d.OnForm(Of frmExportProcess)(Sub(x) GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(x, {EventArgs.Empty}))
            d.OnForm(Of frmShowExcelandSave)(Sub(s)
                                                rows = s.gdxExport.RowCount
                                                s.Button1.PerformClick()
                                                FileDialogs.Answer(xml)
                                                s.Button2.PerformClick()
                                                s.Close()
                                            End Sub)
            f.Show()
            Pick(f, "PNT_Person.PersonCode")
            Pick(f, "PNT_Person.FnameT")
            f.txtCase.Text = "PNT_Person.PersonID = 9160"
            f.Button1.PerformClick()
        End Using
        Assert.Equal(1, rows)
        Dim sheet = Microsoft.Office.Interop.Excel.Application.LastCreated.Workbooks.Items(0).Worksheets("sheet1")
        Assert.Equal({"รหัสพนักงาน", "ชื่อ(ไทย)", "X9160", "ส่งออก"}, {sheet.Values("A1"), sheet.Values("B1"), sheet.Values("A2"), sheet.Values("B2")})
        Dim back As New DataSet
        back.ReadXml(xml)
        Assert.Equal("X9160|ส่งออก", back.Tables(0).Rows(0)("รหัสพนักงาน") & "|" & back.Tables(0).Rows(0)("ชื่อ(ไทย)"))
    End Sub

    ''' <summary>Double-clicks the row of a pick list that shows the text, scrolled into view by the scroll bar's arrows; a click on it first, when asked.</summary>
    Private Shared Sub DoubleClickRow(ByVal g As Janus.Windows.GridEX.GridEX, ByVal column As String, ByVal text As String, Optional ByVal clickFirst As Boolean = False)
        Dim t As DataTable = CType(g.DataSource, DataSet).Tables(g.DataMember)
        Dim i As Integer = t.Rows.IndexOf(t.Select(column & " = '" & text & "'")(0))
        Dim v As DataGridView = g
        Dim x As Integer = v.GetCellDisplayRectangle(v.Columns(g.RootTable.Columns(column).Key).Index, 0, False).X + 10
        Dim top As Func(Of Integer) = Function() Enumerable.Range(0, v.ClientSize.Height - 40).FirstOrDefault(Function(y) v.HitTest(x, y).RowIndex = i)
        Dim bar As VScrollBar = v.Controls.OfType(Of VScrollBar)().First()
        For k As Integer = 1 To 10
            If top() > 0 Then Exit For
            User.Click(bar, New Drawing.Point(8, If(i < v.HitTest(x, v.ColumnHeadersHeight + 2).RowIndex, 8, bar.Height - 8)))
        Next
        Dim p As New Drawing.Point(x, top() + 8)
        If clickFirst Then User.Click(g, p)
        User.DoubleClick(g, p)
    End Sub

    ''' <summary>The value list fills without emptying the column list (they share a DataSet); an operator clicked before its double-click, whose cell is then being edited, is still taken.</summary>
    <Fact>
    Public Sub Condition_IsBuiltByDoubleClicks_AndListsItsRows()
        Dim rows As Integer = -1
        Using f As New frmExcel, d As New Dialogs()
            d.OnForm(Of frmShowExcelandSave)(Sub(s)
                                                rows = s.gdxExport.RowCount
                                                s.Close()
                                            End Sub)
            f.Show()
            Pick(f, "PNT_Person.PersonCode")
            ' The value list is still empty: a double-click on it adds nothing, nor does one on a heading row.
            User.DoubleClick(f.GridEX3, New Drawing.Point(20, 30))
            DoubleClickRow(f.gexCase, "Columns_Excel", "-")
            DoubleClickRow(f.gexCase, "Columns_Excel", "PNT_Person.FnameT")
            DoubleClickRow(f.GridEX1, "P_Name", "=", True)
            DoubleClickRow(f.GridEX3, "Data", "ส่งออก")
            DoubleClickRow(f.GridEX1, "P_Name", "AND")
            DoubleClickRow(f.gexCase, "Columns_Excel", "PNT_Person.PersonCode")
            DoubleClickRow(f.GridEX1, "P_Name", "=")
            Assert.Equal("PNT_Person.FnameT = 'ส่งออก' AND PNT_Person.PersonCode =", String.Join(" ", f.txtCase.Text.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)))
            f.txtCase.Text &= " 'X9160'"
            f.Button1.PerformClick()
        End Using
        Assert.Equal(1, rows)
    End Sub

    <Fact>
    Public Sub Selection_IsSavedAndOpenedAgain_AndTheChecksShowADoubleEnrolment()
        Dim dir As String = IO.Path.Combine(Application.StartupPath, "TmpSelectReport")
        For Each n As String In {"h15S.xml", "h15T.xml", "h15.txt"}
            IO.File.Delete(IO.Path.Combine(dir, n))
        Next
        Using f As New frmExcel, d As New Dialogs()
            f.Show()
            Pick(f, "PNT_Person.PersonCode")
            f.txtCase.Text = "PNT_Person.PersonID = 9160"
            FileDialogs.Answer(IO.Path.Combine(dir, "h15.txt"))
            f.Button4.PerformClick()
        End Using
        Assert.True(IO.File.Exists(IO.Path.Combine(dir, "h15S.xml")) AndAlso IO.File.Exists(IO.Path.Combine(dir, "h15T.xml")))

        Dim run As Integer = AddRun(1, "ซ้ำ h15", New Date(2025, 6, 2))
        Enrol(9160, run)
        Enrol(9160, run)
        Dim shown As New List(Of DataTable)
        Using f As New frmExcel, d As New Dialogs()
            d.OnForm(Of frmShowExcelandSave)(Sub(s)
                                                shown.Add(CType(s.gdxExport.DataSource, DataSet).Tables("Export").Copy())
                                                s.Close()
                                            End Sub)
            f.Show()
            Pick(f, "PNT_Person.FnameT")
            FileDialogs.Answer(IO.Path.Combine(dir, "h15.txt"))
            f.Button5.PerformClick()
            Dim picked As DataTable = CType(f.grd_Select.DataSource, DataSet).Tables("Select")
            Assert.Equal("PNT_Person.PersonCode", String.Join(",", picked.Select().Select(Function(r) r("Columns_Excel") & "")))
            Assert.Equal("PNT_Person.PersonID = 9160", f.txtCase.Text.Trim())
            f.Button6.PerformClick()
            f.Button7.PerformClick()
        End Using
        Assert.Equal(2, shown(0).Select("PersonID = 9160 and Patern_ID = " & run).Length)
        Assert.Equal("2", shown(1).Select("PersonID = 9160 and Patern_ID = " & run).Single()("Expr1") & "")
    End Sub

    <Fact>
    Public Sub Runs_MoveToTheChosenCategoryAndTopic_AlsoAfterBeingMovedBack()
        NewCompany(9180)
        Dim g(1), c(1) As Integer
        For i As Integer = 0 To 1
            g(i) = CInt(Scalar("insert into TN_GroupCourse (Group_Code, Group_Name) values (?, ?) returning Group_ID", "MG" & i, "หมวดย้าย" & i))
            c(i) = CInt(Scalar("insert into TN_Course (Course_Code, Course_Name, Group_ID, Companyid) values (?, ?, ?, 9180) returning Course_ID", "MC" & i, "หัวข้อย้าย" & i, g(i)))
        Next
        Dim r1 As Integer = AddRun(9180, "ย้าย 1", New Date(2025, 7, 1))
        Dim r2 As Integer = AddRun(9180, "ย้าย 2", New Date(2025, 7, 2))
        Exec("update TN_Patern__Course set Group_ID = ?, Course_ID = ? where Patern_ID in (?, ?)", g(0), c(0), r1, r2)
        Using d As New Dialogs("Yes")
            Dim fr As New FrmTrmovePatern
            fr.StartPosition = FormStartPosition.CenterParent
            fr.Show()
            fr.MultiColumnCombo2.Value = g(0)
            fr.MccCourse.Value = c(0)
            fr.MultiColumnCombo1.Value = g(1)
            fr.MultiColumnCombo3.Value = c(1)
            Assert.Equal(2, fr.GridEX2.RowCount)
            ' The run is moved across, back, and across again before the save.
            Dim pick = Sub(grid As Janus.Windows.GridEX.GridEX, key As String)
                           For i As Integer = 0 To grid.RowCount - 1
                               grid.Row = i
                               If grid.GetValue(key) & "" = "ย้าย 1" Then Exit For
                           Next
                       End Sub
            pick(fr.GridEX2, "Patern_Name")
            fr.Button27.PerformClick()
            pick(fr.GridEX1, "Column1")
            fr.Button5.PerformClick()
            pick(fr.GridEX2, "Patern_Name")
            fr.Button27.PerformClick()
            fr.Button1.PerformClick()
            fr.Button2.PerformClick()
            Assert.Equal("โอนข้อมูลเรียบร้อย", d.Messages.Last())
        End Using
        Assert.Equal(g(1) & "|" & c(1), Scalar("select Group_ID || '|' || Course_ID from TN_Patern__Course where Patern_ID = ?", r1))
        Assert.Equal(g(0) & "|" & c(0), Scalar("select Group_ID || '|' || Course_ID from TN_Patern__Course where Patern_ID = ?", r2))
    End Sub

    <Fact>
    Public Sub Graphs_BudgetAgainstSpend_AndRunsOfAMonth_OfTheCompanyOnly()
        NewCompany(9171)
        NewCompany(9170)
        Exec("insert into PNM_Cmb1 (Cmb1ID, Cmb1Code, Cmb1NameT) values (9170, 'B9170', 'ฝ่ายงบ') on conflict do nothing")
        Exec("delete from TN_Budget where Cmb1ID = 9170")
        Exec("insert into TN_Budget (Cmb1ID, Budget_Value, oy) values (9170, 10000, 2025)")
        AddPerson(9170, 9170, "B9170")
        AddPerson(9171, 9171, "B9171")
        Exec("update PNT_Person set Cmb1ID = 9170 where PersonID in (9170, 9171)")
        Dim mine As Integer = AddRun(9170, "งบ h15", New Date(2025, 5, 6))
        Dim other As Integer = AddRun(9171, "อื่น h15", New Date(2025, 5, 7))
        Exec("update TN_Patern__Course set Patern_Budget = 1500 where Patern_ID in (?, ?)", mine, other)
        Enrol(9170, mine)
        Enrol(9171, other)
        Dim shown As New List(Of DataTable)
        Using d As New Dialogs()
            d.OnForm(Of frmShowExcelandSave)(Sub(s)
                                                shown.Add(CType(s.gdxExport.DataSource, DataSet).Tables("Export").Copy())
                                                s.Close()
                                            End Sub)
            rptTR = ""
            Using a As New FrmGbud
                a.Show()
                a.MultiColumnCombo2.Value = 1
                a.MultiColumnCombo1.Text = "2025"
                a.ccmYear.Value = New Date(2025, 5, 1)
                a.Button1.PerformClick()
            End Using
            rptTR = "GMonth"
            Using a As New FrmGbud
                a.Show()
                a.ccmYear.Value = New Date(2025, 5, 1)
                a.mccMonth.Value = 5
                a.Button3.PerformClick()
            End Using
            rptTR = ""
        End Using
        Assert.Equal({8500D, 1500D, 10000D}, {CDec(shown(0).Rows(0)("งบคงเหลือ")), CDec(shown(0).Rows(0)("ค่าใช้จ่ายการอบรม")), CDec(shown(0).Rows(0)("งบประมาณ"))})
        Assert.Equal("งบ h15=1", String.Join(",", shown(1).Select().Select(Function(r) r("ชื่อหลักสูตร") & "=" & r(0))))
    End Sub

    <Fact>
    Public Sub Transfer_IsRefused_WhenTheRecordsHaveNoIdCard()
        Exec("delete from PNT_Person where PersonID in (9191, 9192)")
        Exec("insert into PNT_Person (PersonID, PersonCode, IdentityID, FnameT, LnameT, CompanyID) values (9191, 'T9191', '', 'ก', 'ข', 1), (9192, 'T9192', '', 'ค', 'ง', 1)")
        Using f As New FrmTranferpaterntoperson, d As New Dialogs()
            f.Show()
            f.TextBox1.Text = "T9191"
            f.TextBox2.Text = "T9192"
            f.Button1.PerformClick()
            Assert.False(f.Button2.Enabled)
        End Using
    End Sub
End Class
