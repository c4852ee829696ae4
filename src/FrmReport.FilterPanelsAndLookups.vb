' Sets up the report form's filter panels and the lookup lists behind them. The Group* routines
' move a group box to a fixed spot, set date defaults to the current date and switch related
' controls on or off. The lookup routines each clear a named table in the shared DataSet `ds`,
' reload it through `da.GetDataset` and bind it to combos. Course, pattern and pattern number
' depend on each other, so `getcourse`, `getpatern` and `bind` must run in that order, each after
' the user has picked a value in the previous combo.
Partial Public Class FrmReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared cache of lookup tables, keyed by table name and reused across reloads.
    ''' </summary>
    Dim ds As DataSet
    Dim da As Mydata
    ''' <summary>
    ''' Pattern number read by `bind`; the Integer type means `Patern_N` is converted on assignment.
    ''' </summary>
    Dim p As Integer

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ccb2 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents ccb1 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ccmYear As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents mccMonth1 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents ccmYear1 As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ccmPeriod1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents MccCourse As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents MultiColumnCombo2 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents MultiColumnCombo4 As Janus.Windows.GridEX.EditControls.MultiColumnCombo

    Private Sub yera()
        sql = "select distinct year from TN_TrainPersonAllow  order by year  "
        Try
            ' On the first load the table does not exist yet, so `Clear` fails and the error is
            ' ignored. Later loads start from an empty table.
            ds.Tables("year").Clear()
        Catch ex As Exception
        End Try
        ' Both `yera` and `yera1` fill the same "year" table, so reloading either one also changes
        ' the rows shown by every combo bound to it.
        da.GetDataset(ds, sql, "year")
        MultiColumnCombo4.DataSource = ds.Tables("year")
    End Sub
    Private Sub yera1()
        sql = "select distinct year from TN_TrainPersonAllow  order by year  "
        Try
            ds.Tables("year").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "year")
        MultiColumnCombo1.DataSource = ds.Tables("year")
        MultiColumnCombo5.DataSource = ds.Tables("year")
    End Sub
    Sub GroupYearPeriodplan()
        GroupBox9.Left = 271
        GroupBox9.Top = 168

        ' The width is added to, not set, so it grows by 17 on every call.
        GroupBox9.Width += 17
        ccmYear.Value = Now
        getcourse()
        mccMonth.Visible = False
    End Sub

    Sub GroupYearPeriod01()
        GroupBox4.Left = 240
        GroupBox4.Top = 168
        ccmYear.Value = Now
    End Sub

    Sub GroupYearPeriod()
        GroupBox4.Left = 240
        GroupBox4.Top = 168
        ccmYear.Value = Now
        mccMonth.Visible = False
    End Sub
    Sub GroupYearPeriodsub()
        GroupBox4.Left = 240
        GroupBox4.Top = 168
        ' Replaces the single year picker with the two year combos and their labels; `yera1` fills
        ' those combos.
        ccmYear.Visible = False
        MultiColumnCombo1.Visible = True
        MultiColumnCombo5.Visible = True
        Label25.Visible = True
        Label26.Visible = True
        mccMonth.Visible = False

    End Sub
    Sub grouppatern()
        CheckBox2.Enabled = False
        CheckBox1.Enabled = False
        GroupBox3.Enabled = False
        ' Limits filtering to course and pattern: the check boxes and `GroupBox3` are disabled.
        mccMonth.Enabled = True
        GroupBox8.Left = 8
        GroupBox8.Top = 120
        getcourse()
        mccMonth.Visible = True
    End Sub
    Private Sub getcourse()
        sql = "select * from TN_course"
        Try
            ds.Tables("TN_Course").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "TN_Course")
        ' Both course combos share one DataTable, so one reload refreshes both.
        MccCourse.DataSource = ds.Tables("TN_Course")
        MultiColumnCombo2.DataSource = ds.Tables("TN_Course")
    End Sub

    Private Sub getpatern()
        ' Embeds the chosen course as a quoted SQL string, with each single quote doubled. For
        ' example, a course ID of O'K becomes 'O''K'.
        sql = "select distinct * from TN_Patern__Course where course_ID = '" & Replace(Convert.ToString(MccCourse.Value), "'", "''") & "'"
        Try
            ds.Tables("patern").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "patern")
        ' `bind` reads its key from this combo, so `bind` needs a pattern chosen from this list.
        MultiColumnCombo3.DataSource = ds.Tables("patern")
    End Sub
    Private Sub bind()

        sql = "select Patern_N from TN_Patern__Course where patern_ID = '" & Replace(Convert.ToString(MultiColumnCombo3.Value), "'", "''") & "'"
        Try
            ds.Tables("pNs").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sql, "pNs")
        ' Takes `Patern_N` from the first matching row only. If no row matches, `Rows(0)` throws.
        p = ds.Tables("pNs").Rows(0)("Patern_N")
        TextBox3.Text = p
    End Sub
    Sub GroupYearPeriod2()
        ccmYear1.Value = Now
        ' Resets the second period filter to the current year, month 1 and period 1, then shows
        ' it.
        mccMonth1.Value = 1
        ccmPeriod1.Text = 1
        ccmYear1.Visible = True
        mccMonth1.Visible = True
        ccmPeriod1.Visible = True
        Label8.Visible = True
        Label5.Visible = True
        Label4.Visible = True
    End Sub
    Sub GroupDay()
        GroupBox2.Left = 240
        GroupBox2.Top = 168
        ccb1.Value = Now
        ccb2.Value = Now
    End Sub
    Sub GroupDay1ccb()
        GroupBox2.Left = 240
        GroupBox2.Top = 168
        ccb1.Value = Now
        ccb2.Value = Now
        ' Single-date variant: both pickers get the current date, but only `ccb1` stays visible.
        ccb2.Visible = False
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closing the form ends the report session without running any query.
        Close()
    End Sub
End Class
