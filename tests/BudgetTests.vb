Imports System.Reflection
Imports System.Linq
Imports WindowsApplication1

''' <summary>The annual budget per group level (FrmBudget, with Frminsertyeart for a new budget year).</summary>
Public Class BudgetTests
    <Fact>
    Public Sub BudgetYearAdded_BudgetEditedAndReadBack_AndAGroupLevelAbove3Refused()
        TrainingLoginDdl.Run()
        LangRe = "T"
        Exec("delete from TN_Budget where Cmb1ID in (9171, 9172)")
        Exec("delete from PNM_Cmb1 where Cmb1ID in (9171, 9172)")
        Exec("insert into PNM_Cmb1 (Cmb1ID, Cmb1Code, Cmb1NameT) values (9171, 'H9A', 'ฝ่ายทดสอบก'), (9172, 'H9B', 'ฝ่ายทดสอบข')")

        Dim f As New FrmBudget
        f.Show()
        f.cmbGroup.Value = 1
        Assert.Equal("2", Scalar("select count(*) from TN_Budget where Cmb1ID in (9171, 9172) and oy is null"))
        PickRow(f, 9171)
        Assert.Equal("ฝ่ายทดสอบก", f.GridEX1.CurrentRow.Cells("Column1").FormattedValue)

        Using d As New Dialogs()
            d.OnForm(Of Frminsertyeart)(Sub(y)
                                            y.ccmYear.Value = New Date(2041, 1, 1)
                                            y.Button1.PerformClick()
                                        End Sub)
            ClickCell(f.GridEX1, "Column3")
        End Using
        Assert.Equal("2", Scalar("select count(*) from TN_Budget where Cmb1ID in (9171, 9172) and oy = 2041"))
        Assert.True(f.MultiColumnCombo1.Items.Contains("2041"))

        f.MultiColumnCombo1.Value = 2041
        PickRow(f, 9171)
        f.GridEX1.SetValue("Column2", 150000)
        f.GridEX1.UpdateData()
        Assert.Equal(150000D, CDec(Scalar("select Budget_Value from TN_Budget where Cmb1ID = 9171 and oy = 2041")))

        Dim shown As Integer = f.GridEX1.RecordCount
        Using d As New Dialogs()
            f.cmbGroup.Value = 4
            Assert.Equal({"เลือกได้3ลำดับแรกเท่านั้น!!!"}, d.Messages.ToArray())
        End Using
        Assert.Equal(shown, f.GridEX1.RecordCount)
        ' Edits would be saved under no group now, so the grid is locked until a group up to 3 is chosen.
        Assert.False(f.GridEX1.Enabled)
        f.Close()
    End Sub

    Private Shared Sub PickRow(ByVal f As FrmBudget, ByVal cmb1 As Integer)
        For i As Integer = 0 To f.GridEX1.RecordCount - 1
            f.GridEX1.Row = i
            If CInt(f.GridEX1.GetValue("Column1")) = cmb1 Then Return
        Next
    End Sub

    ''' <summary>A click on the current row's cell of a grid column (by its layout key), as the mouse gives it.</summary>
    Friend Shared Sub ClickCell(ByVal g As Janus.Windows.GridEX.GridEX, ByVal key As String)
        Application.DoEvents()
        Dim r As Drawing.Rectangle = g.GetCellDisplayRectangle(g.Columns(key).Index, g.CurrentCellAddress.Y, False)
        User.Click(g, New Drawing.Point(r.X + r.Width \ 2, r.Y + r.Height \ 2))
    End Sub
End Class

''' <summary>Training history by employee (FrmEmployee as an MDI child).</summary>
Public Class EmployeeHistoryTests
    <Fact>
    Public Sub HistoryIsShown_ForAnEmployeeKeyedInByCode()
        Dim co As Integer = NewCompany(9116)
        AddPerson(911601, co, "H9E1")
        AddPerson(911602, co, "H9E2")
        Dim a As Integer = AddRun(co, "H9 ความปลอดภัย", New Date(2030, 5, 10))
        Dim b As Integer = AddRun(co, "H9 ดับเพลิง", New Date(2030, 1, 10))
        Exec("update TN_Patern__Course set Patern_Hour = 6 where Patern_ID = ?", b)
        Enrol(911601, a, True)
        Enrol(911601, b, True)
        Enrol(911602, a, True)

        Using mdi As New Form With {.IsMdiContainer = True}
            mdi.Show()
            Dim f As New FrmEmployee With {.MdiParent = mdi}
            f.Show()
            Using d As New Dialogs()
                f.TextBox1.Text = "H9E9"
                PressEnter(f.TextBox1)
                Assert.Equal({"ไม่พบข้อมูล"}, d.Messages.ToArray())
            End Using
            f.TextBox1.Text = "H9E1"
            PressEnter(f.TextBox1)
            Assert.Equal("ชื่อH9E1  สกุลH9E1", f.Label2.Text)
            Assert.Equal(2, f.GridEX1.RecordCount)
            f.GridEX1.Row = 0
            Assert.Equal("H9 ดับเพลิง", f.GridEX1.GetValue("Patern_Name"))
            Assert.Equal("9", f.Label7.Text)
            f.Close()
        End Using
    End Sub

    Private Shared Sub PressEnter(ByVal t As TextBox)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(t, {New KeyPressEventArgs(Chr(13))})
    End Sub
End Class

''' <summary>Certificate and book numbers for ST 2-1 (Formst2_1).</summary>
Public Class St21NumberTests
    <Fact>
    Public Sub NumbersAreSaved_ForTheTraineesOfAYearsCourse()
        Dim co As Integer = NewCompany(9118)
        For i As Integer = 1 To 3
            AddPerson(911800 + i, co, "H9N" & i)
        Next
        Dim run As Integer = AddRun(co, "H9 หลักสูตรสท21", Today)
        Exec("update TN_Patern__Course set TN_Type_PaternID = 2, Ftfy1 = true, Ftfy2 = true where Patern_ID = ?", run)
        Enrol(911801, run, True)
        Enrol(911802, run, True)
        Enrol(911803, run, False)

        Using mdi As New Form With {.IsMdiContainer = True}
            mdi.Show()
            Dim f As New Formst2_1 With {.MdiParent = mdi}
            f.Show()
            Assert.Equal(1, f.GridEX2.RecordCount)
            Assert.Equal(2, f.GridEX5.RecordCount)
            BudgetTests.ClickCell(f.GridEX5, "Column4")
            f.TextBox3.Text = "สท-0042"
            f.TextBox2.Text = "กรมพัฒนาฝีมือแรงงาน"
            f.CalendarCombo3.Value = New Date(2030, 2, 14)
            f.Button2.PerformClick()
            Using d As New Dialogs()
                f.Button3.PerformClick()
                Assert.Equal({"บันทึกเสร็จเรียบร้อย"}, d.Messages.ToArray())
            End Using
            f.Close()
        End Using
        Assert.Equal("2", Scalar("select count(*) from TN_TrainPerson where Patern_ID = ? and noapp = 'สท-0042' and bookapp = 'กรมพัฒนาฝีมือแรงงาน' and dateapp = '2030-02-14'", run))
        Assert.Equal("", Scalar("select noapp from TN_TrainPerson where PersonID = 911803"))
    End Sub

    ''' <summary>Saving with a trainee's date left empty throws in the click's handler; the dialog Sub main joins shows it, and Continue keeps the program's windows.</summary>
    <Fact>
    Public Sub AnErrorInAClick_IsShown_AndTheProgramGoesOn()
        Dim co As Integer = NewCompany(9119)
        AddPerson(911901, co, "H9D1")
        Dim run As Integer = AddRun(co, "H9 หลักสูตรไม่มีวันที่", Today)
        Exec("update TN_Patern__Course set TN_Type_PaternID = 2, Ftfy1 = true, Ftfy2 = true where Patern_ID = ?", run)
        Enrol(911901, run, True)
        UserID = "1"
        Dim shown As String = Nothing
        AddHandler Application.ThreadException, AddressOf MonoThreadException.ShowDialog ' as Sub main does
        Try
            Using main As New frmMainEco, d As New Dialogs()
                d.OnForm(Of ThreadExceptionDialog)(Sub(x)
                                                       shown = String.Join("|", x.Controls.OfType(Of Label)().Select(Function(l) l.Text))
                                                       x.Controls.OfType(Of Button)().First(Function(b) b.DialogResult = DialogResult.Ignore).PerformClick()
                                                   End Sub)
                main.Show()
                main.TR1_5.PerformClick()
                Dim f As Formst2_1 = main.MdiChildren.OfType(Of Formst2_1)().Single()
                Dialogs.MouseClick(f.Button3)
                Assert.True(Dialogs.WaitFor(Function() shown IsNot Nothing AndAlso Application.OpenForms.OfType(Of ThreadExceptionDialog)().Count = 0))
                Assert.True(main.Visible AndAlso f.Visible)
            End Using
        Finally
            RemoveHandler Application.ThreadException, AddressOf MonoThreadException.ShowDialog
        End Try
        Assert.Contains("DBNull", shown)
    End Sub
End Class
