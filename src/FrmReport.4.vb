Imports Microsoft.Office.Interop.Excel
Imports System.Data.SqlClient
Partial Public Class FrmReport
    Inherits System.Windows.Forms.Form
    Dim GetMasterData As GetMasterData
    ''' <summary>
    ''' The group arrays are read from index 1 to 3, so each needs an upper bound of at least 3.
    ''' Index 0 is never read, and _SGroup(1) is never passed.
    ''' </summary>
    Dim _Group() As String
    Dim chkpat As String
    Dim _NGroup() As Integer
    Dim _SGroup() As Integer
    Dim _TorE As String

    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents cry1 As AxCrystal.AxCrystalReport
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents Mcctype1 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents Mcccaserpt As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents MultiColumnCombo6 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents MultiColumnCombo7 As Janus.Windows.GridEX.EditControls.MultiColumnCombo

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' fr is late bound and must expose _ReportFile with formula fields named _Group1 to _NGroup3.
    ''' The integers turn into text on assignment.
    ''' </summary>
    Public Sub Group_(ByVal fr As Object)
        '   Group1
        fr._ReportFile.DataDefinition.FormulaFields("_Group1").Text = _Group(1)
        fr._ReportFile.DataDefinition.FormulaFields("_Group2").Text = _Group(2)
        fr._ReportFile.DataDefinition.FormulaFields("_Group3").Text = _Group(3)
        fr._ReportFile.DataDefinition.FormulaFields("_SGroup2").Text = _SGroup(2)
        fr._ReportFile.DataDefinition.FormulaFields("_SGroup3").Text = _SGroup(3)
        fr._ReportFile.DataDefinition.FormulaFields("_NGroup1").Text = _NGroup(1)
        fr._ReportFile.DataDefinition.FormulaFields("_NGroup2").Text = _NGroup(2)
        fr._ReportFile.DataDefinition.FormulaFields("_NGroup3").Text = _NGroup(3)
    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frmgroup As New FrmGroupReport
        frmgroup.ShowDialog()
        ' Reloads the group table after the dialog closes, so groups edited there show up.
        LoadTableMaster.TAM_GroupReport(ds_Table, da_Table)
    End Sub

    ''' <summary>
    ''' Fills the Crystal formula slots 2 to 11. An empty group repeats the one before it. With
    ''' _Group(2) = "" both _Group2 and _Group3 get _Group(1). With _Group(2) = "A" and _Group(3) =
    ''' "" they get A and A. Group values are appended unquoted, so they are read as formula text,
    ''' not string literals.
    ''' </summary>
    Public Sub _GGroup()
        cry1.Formulas( _
            2) = "TXT_Company = '" & LoginTime.Company_Name & "'"
        cry1.Formulas( _
         3) = "_Group1 ='' & " & _Group(1)
        If _Group(2) = "" Then
            cry1.Formulas( _
                4) = "_Group2 ='' & " & _Group(1)
            cry1.Formulas( _
             5) = "_Group3 ='' & " & _Group(1)
        Else
            cry1.Formulas( _
                           4) = "_Group2 ='' & " & _Group(2)
            If _Group(3) = "" Then
                cry1.Formulas( _
                            5) = "_Group3 ='' & " & _Group(2)
            Else
                cry1.Formulas( _
                           5) = "_Group3 ='' & " & _Group(3)
            End If
        End If


        cry1.Formulas( _
        6) = "_SGroup2=" & _SGroup(2)
        cry1.Formulas( _
        7) = "_SGroup3 =" & _SGroup(3)
        cry1.Formulas( _
        8) = "_NGroup1 =" & _NGroup(1)
        cry1.Formulas( _
         9) = "_NGroup2 =" & _NGroup(2)
        cry1.Formulas( _
        10) = "_NGroup3 =" & _NGroup(3)
        ' The language code is quoted, unlike the group values.
        cry1.Formulas( _
               11) = "Lang= '" & _TorE & "'"
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
#End Region

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Checking it defaults the month to 1. Unchecking it only hides the month picker and
        ' leaves its value unchanged.
        If CheckBox2.Checked = True Then
            mccMonth.Value = 1
        Else
            mccMonth.Visible = False
        End If
    End Sub

    Private Sub cknewp1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' This works as a one-shot button. It shows both group boxes, then unchecks and hides itself.
    ''' The uncheck raises this handler once more, which falls through to the Else branch.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            GroupBox4.Visible = True
            GroupBox7.Visible = True
        Else

        End If
        CheckBox1.Checked = False
        CheckBox1.Hide()
    End Sub

    ''' <summary>
    ''' A reset button that unchecks itself. It clears both text boxes, which switches the report
    ''' back to yearly through TextBox2_TextChanged.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            CheckBox1.Show()
            TextBox1.Text = ""
            TextBox2.Text = ""
            GroupBox4.Visible = True
            GroupBox7.Visible = False
        End If
        CheckBox3.Checked = False
    End Sub

    ''' <summary>
    ''' chkpat is set only by a click on MccCourse, so patterns are reloaded only after the user has
    ''' touched the course list. Load errors are dropped and the pattern list is left as it was.
    ''' </summary>
    Private Sub MccCourse_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MccCourse.ValueChanged

        MultiColumnCombo3.Enabled = True

        If chkpat = "n" Then
            Try
                getpatern()
            Catch ex As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    ''' GetTypetrain must fill a table named TN_Type_Course in ds.
    ''' </summary>
    Private Sub gettypeoftr()
        GetMasterData.GetTypetrain(ds, da)
        Mcctype1.DataSource = ds.Tables("TN_Type_Course")
    End Sub

    Private Sub MccCourse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MccCourse.Click
        chkpat = "n"
    End Sub

    Private Sub MultiColumnCombo3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiColumnCombo3.ValueChanged
        MultiColumnCombo1.Enabled = True
        MultiColumnCombo5.Enabled = True
        MultiColumnCombo6.Visible = True
        ' The same click guard as in MccCourse_ValueChanged applies before rebinding.
        If chkpat = "n" Then
            bind()
        End If
    End Sub

    Private Sub MultiColumnCombo1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiColumnCombo1.ValueChanged
        mccMonth.Enabled = True
    End Sub

    Private Sub mccMonth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Button1.Enabled = True

    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked = True Then
            mccMonth.Visible = False
            ccmYear.Visible = False
        Else

        End If
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked = True Then
            Mcctype1.Visible = True
            ' Load errors are dropped, and the type list keeps whatever data it had.
            Try
                gettypeoftr()
            Catch ex As Exception
            End Try
        Else

        End If
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox9.Checked = True Then
            ccb1.Enabled = True
            ccb2.Enabled = True
            ccb1.Value = Now
            ccb2.Value = Now
            CheckBox6.Checked = True
        Else
            ccb1.Enabled = False
            ccb2.Enabled = False
            CheckBox6.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Keep these cases in step with Mcccaserpt_TextChanged. Value 1 is a yearly report, 2 is
    ''' monthly (year plus month) and 3 is a date range. Checking CheckBox9 in case 3 enables both
    ''' dates, sets them to Now and checks CheckBox6, which hides the month and year pickers.
    ''' </summary>
    Private Sub Mcccaserpt_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mcccaserpt.CloseUp
        Select Case Mcccaserpt.Value
            Case 1
                Label6.Visible = True
                ccmYear.Visible = True
                Label7.Visible = False
                mccMonth.Visible = False
                Label23.Visible = False
                ccb1.Visible = False
                ccb2.Visible = False
                CheckBox9.Checked = False
                CheckBox2.Checked = False
            Case 2
                Label6.Visible = True
                ccmYear.Visible = True
                CheckBox2.Checked = True
                Label7.Visible = True
                mccMonth.Visible = True
                Label23.Visible = False
                ccb1.Visible = False
                ccb2.Visible = False
                CheckBox9.Checked = False
            Case 3
                Label6.Visible = False
                ccmYear.Visible = False
                CheckBox2.Checked = False
                Label7.Visible = False
                mccMonth.Visible = False
                Label23.Visible = True
                ccb1.Visible = True
                ccb2.Visible = True
                CheckBox9.Checked = True
        End Select
    End Sub
    Private Sub getpaa()
        ' Doubling single quotes keeps the typed name inside the LIKE literal. A % or _ typed by
        ' the user still acts as a wildcard. Sql and sql are the same variable, since VB ignores
        ' case.
        Sql = "select * from TN_Patern__Course where patern_name like '%" & TextBox1.Text.Replace("'", "''") & "%'"
        ' Old matches are cleared so they do not pile up with the new rows. The first search fails
        ' here because kpress does not exist yet, and that is ignored.
        Try
            ds.Tables("kpress").Clear()
        Catch ex As Exception
        End Try
        Try
            da.GetDataset(ds, sql, "kpress")
            MultiColumnCombo7.DataSource = ds.Tables("kpress")
            MultiColumnCombo7.Visible = True
        Catch ex As Exception
            MultiColumnCombo7.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' Any change to this text, including clearing it, switches the report back to yearly.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        Mcccaserpt.Value = 1
    End Sub

    ''' <summary>
    ''' The Value 4 case resets the form. It clears the search and document text boxes and the type.
    ''' It discards uncommitted changes in ds_'s TmpSelect table, so ds_ must hold that table before
    ''' this runs.
    ''' </summary>
    Private Sub Mcccaserpt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mcccaserpt.TextChanged

        Select Case Mcccaserpt.Value
            Case 1
                Label6.Visible = True
                ccmYear.Visible = True
                Label7.Visible = False
                mccMonth.Visible = False
                Label23.Visible = False
                ccb1.Visible = False
                ccb2.Visible = False
                CheckBox9.Checked = False
                CheckBox2.Checked = False
            Case 2
                Label6.Visible = True
                ccmYear.Visible = True
                CheckBox2.Checked = True
                Label7.Visible = True
                mccMonth.Visible = True
                Label23.Visible = False
                ccb1.Visible = False
                ccb2.Visible = False
                CheckBox9.Checked = False
            Case 3
                Label6.Visible = False
                ccmYear.Visible = False
                CheckBox2.Checked = False
                Label7.Visible = False
                mccMonth.Visible = False
                Label23.Visible = True
                ccb1.Visible = True
                ccb2.Visible = True
                CheckBox9.Checked = True
            Case 4
                ccmYear.Visible = False
                CheckBox2.Checked = False
                Label7.Visible = False
                mccMonth.Visible = False
                ccb1.Visible = False
                ccb2.Visible = False
                Mcccaserpt.Text = ""
                TextBox1.Text = ""
                TextBox2.Text = ""

                ds_.Tables("TmpSelect").RejectChanges()
                Mcctype1.Text = ""
        End Select
    End Sub

    Private Sub MultiColumnCombo6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiColumnCombo6.ValueChanged
        Button1.Enabled = True
    End Sub

    Private Sub cknewp3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' KeyPress is raised before the typed character reaches Text, so the search uses the text as
    ''' it was before this key.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        getpaa()
    End Sub

    Private Sub MultiColumnCombo7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiColumnCombo7.ValueChanged
        ' Setting Text raises no KeyPress, so picking a match does not start a new search.
        TextBox1.Text = MultiColumnCombo7.Text
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        TextBox4.Text = "FR-HR-12 Rev.0"
        TextBox5.Text = "Effective Date: 8 June 2009"
    End Sub

    Private Sub gexLoanDetail_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gexLoanDetail.FormattingRow


    End Sub

    Private Sub XpGradientPanel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub XpGradientPanel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles XpGradientPanel2.Paint

    End Sub
End Class
