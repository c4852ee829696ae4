''' <summary>
''' Frmsuppatern's handlers for the controls no other part handles (month range, checklists, save, reload, the
''' checking report, the type-3 attachment, the ST 2 confirmation) and its missing getmccselect, adddbtl and Data_Save.
''' </summary>
Partial Public Class Frmsuppatern
    Inherits System.Windows.Forms.Form

    ''' <summary>The month list of both month combos (as frmf2_1 builds it): Thai names, or English ones.</summary>
    Private Sub getmccselect()
        Dim Rows As DataRow
        Dim dt As DataTable
        Dim sq As Decimal
        Dim datalan1 As String() = {"มกราคม", "กุมภาพันธ์", "มีนาคม", "เมษายน", "พฤษภาคม", "มิถุนายน", "กรกฎาคม", "สิงหาคม", "กันยายน", "ตุลาคม", "พฤศจิกายน", "ธันวาคม"}
        Dim datalan2 As String() = {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"}

        dt = New DataTable
        dt.TableName = "Select"
        dt.Columns.Add(New DataColumn("ID", GetType(Decimal)))
        dt.Columns.Add(New DataColumn("ColName", GetType(String)))
        dt.Columns(0).AutoIncrement = True
        dt.Columns(0).AutoIncrementStep = 1
        dt.Columns(0).AutoIncrementSeed = 1
        ds_Find.Tables.Add(dt)

        If LangRe = "E" Then
            For sq = 0 To datalan2.Length - 1
                Rows = ds_Find.Tables("Select").NewRow
                Rows.Item(1) = datalan2(sq)
                ds_Find.Tables("Select").Rows.Add(Rows)
            Next
            mccSelect.SetDataBinding(ds_Find, "Select")
            MultiColumnCombo1.SetDataBinding(ds_Find, "Select")
        Else
            For sq = 0 To datalan1.Length - 1
                Rows = ds_Find.Tables("Select").NewRow
                Rows.Item(1) = datalan1(sq)
                ds_Find.Tables("Select").Rows.Add(Rows)
            Next
            mccSelect.SetDataBinding(ds_Find, "Select")
            MultiColumnCombo1.SetDataBinding(ds_Find, "Select")
            mccSelect.Text = ""
            MultiColumnCombo1.Text = ""
        End If
    End Sub

    ''' <summary>Adds the contact columns Load's CREATE TABLE leaves out (tl1..tl7, c2, c3); a column already there fails and is skipped.</summary>
    Private Sub adddbtl()
        cExecute = New connExecute
        For Each col As String In New String() {"tl1 varchar(200)", "tl2 varchar(200)", "tl3 varchar(200)", "tl4 varchar(200)", "tl5 varchar(200)", "tl6 varchar(200)", "tl7 varchar(200)", "c2 datetime", "c3 numeric"}
            Try
                cmdsqlStr = " ALTER TABLE  Tn_ftfy1text  Add " & col & "  NULL "
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.ExecuteNonQuery()
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>Saves the header fields (account digits, business type, contacts) as the text boxes do.</summary>
    Private Sub Data_Save()
        TextBox11_TextChanged(Me, EventArgs.Empty)
    End Sub

    Private Sub TextBox10_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox10.TextChanged, TextBox19.TextChanged
        TextBox11_TextChanged(sender, e)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click, Button10.Click, Button13.Click
        Data_Save()
    End Sub

    ''' <summary>"!" reloads the lists and counts, as choosing the year does.</summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ccmYear1_ValueChanged(ccmYear1, EventArgs.Empty)
    End Sub

    ''' <summary>Whole year: the month range is cleared and locked, then the counts reload.</summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = False Then Exit Sub
        MultiColumnCombo1.Text = ""
        mccSelect.Text = ""
        mccSelect.Enabled = False
        MultiColumnCombo1.Enabled = False
        ccmYear1_ValueChanged(ccmYear1, EventArgs.Empty)
    End Sub

    ''' <summary>Month range: the month combos open, and the counts reload.</summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = False Then Exit Sub
        mccSelect.Enabled = True
        MultiColumnCombo1.Enabled = True
        ccmYear1_ValueChanged(ccmYear1, EventArgs.Empty)
    End Sub

    ''' <summary>Choosing the end month switches to the month range and reloads (as frmf2_1 does); so does a new start month once the end month is chosen.</summary>
    Private Sub MultiColumnCombo1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiColumnCombo1.ValueChanged, mccSelect.ValueChanged
        If Trim(MultiColumnCombo1.Value & "") = "" Then Exit Sub
        If RadioButton2.Checked = True Then
            ccmYear1_ValueChanged(ccmYear1, EventArgs.Empty)
        Else
            RadioButton2.Checked = True
        End If
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        If CheckBox10.Checked = True Then CheckBox11.Checked = False
    End Sub

    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        If CheckBox11.Checked = True Then CheckBox10.Checked = False
    End Sub

    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        If CheckBox12.Checked = True Then CheckBox13.Checked = False
    End Sub

    Private Sub CheckBox13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox13.CheckedChanged
        If CheckBox13.Checked = True Then CheckBox12.Checked = False
    End Sub

    ''' <summary>Each ticked attachment opens its number-of-copies box on the same row.</summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged, CheckBox6.CheckedChanged, CheckBox7.CheckedChanged
        TextBox27.Enabled = CheckBox4.Checked
        TextBox25.Enabled = CheckBox6.Checked
        TextBox26.Enabled = CheckBox7.Checked
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim frm As New Frmcomst2
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The checking report: the employees the last count found (person1..3: Co1, Co2, Co3), with their
    ''' code, name and training type, in table "Fyfp1chk".
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim dt As New DataTable("Fyfp1chk")
        dt.Columns.Add("PersonID", GetType(Integer))
        dt.Columns.Add("PersonCode", GetType(String))
        dt.Columns.Add("FnameT", GetType(String))
        dt.Columns.Add("LnameT", GetType(String))
        dt.Columns.Add("TN_Type_PaternID", GetType(Integer))
        sql = "select PersonID, PersonCode, FnameT, LnameT, CompanyID from PNT_Person"
        Try
            ds.Tables("chkperson").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "chkperson")
        For Each co As String In New String() {"Co1", "Co2", "Co3"}
            If ds.Tables(co) Is Nothing Then Continue For
            For Each r As DataRow In ds.Tables(co).Rows
                For Each p As DataRow In ds.Tables("chkperson").Select("PersonID = " & CInt(r("personid")) & " and CompanyID = " & CInt(CompanyID))
                    If dt.Select("PersonID = " & CInt(r("personid"))).Length = 0 Then
                        dt.Rows.Add(p("PersonID"), p("PersonCode"), p("FnameT"), p("LnameT"), r("TN_Type_PaternID"))
                    End If
                Next
            Next
        Next
        Dim F As New FrmReportView
        F._ReportFile = New ReportClass
        F._ReportFile.Load(Application.StartupPath & "\Report\reporttraining\" & "Fyfp1chk.rpt")
        F._ReportFile._SetTable("Fyfp1chk", dt)
        F.ShowDialog()
    End Sub

    ''' <summary>The type-3 (career change) attachment, Fyfp13.rpt, which Button4 prints only outside ECOTraining.</summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        pat4()
        cry3.Connect = "dsn=Trcyberhrm ;uid=" & TUID & ";pwd=" & TPW
        cry3.ReportFileName = Application.StartupPath & "\Report\reporttraining\" & "Fyfp13.rpt"
        If (Not mccSelect.Text = "") And (Not MultiColumnCombo1.Text = "") Then
            sql = "FROM    { oj COM_Company COM_Company INNER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                   "       COM_Company.ID_Company = TN_Patern__Course.CompanyID} where  datepart(month , patern_date) >= '" & h1 & "'" & _
                   "and datepart(month , patern_date) <='" & h2 & "'  and  datepart(year , patern_date) = '" & ccmYear1.Value.Year & "'  and   ftfy1 = 1 and ftfy2 = 1 and TN_Type_PaternID  = 3 and companyid = " & CompanyID & " ORDER BY    TN_Patern__Course.patern_name ASC"
        Else
            sql = "FROM    { oj COM_Company COM_Company INNER JOIN TN_Patern__Course TN_Patern__Course ON " & _
                "       COM_Company.ID_Company = TN_Patern__Course.CompanyID} where  datepart(year , patern_date) = '" & ccmYear1.Value.Year & "'  and   ftfy1 = 1 and ftfy2 = 1 and TN_Type_PaternID  = 3      and companyid = " & CompanyID & " ORDER BY    TN_Patern__Course.patern_name ASC"
        End If
        cry3.SQLQuery = sql
        cry3.Action = 1
    End Sub

End Class
