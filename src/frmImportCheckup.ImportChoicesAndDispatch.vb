' Builds lookup tables inside form-level DataSets and binds them to pickers on the form. showName
' fills a code/name dropdown for GridEX1 with two fixed entries plus one row per PNM_HealthResult
' record. LoadSelect and LoadSelectformat fill the import-type combo and the date-format combo
' from tables kept in ds_Find. Button2_Click then reads the chosen import-type text and calls the
' matching ing routine. ds_, ds_Find, ds2 and da2 must already exist before these methods run.
Imports System.Math
Imports System.Data
Imports Janus.Windows.GridEX
Imports System.Data.SqlClient
Imports System.Drawing.Color
Imports System.Data.OleDb
Imports ExcelAutoFormat = Microsoft.Office.Interop.Excel.XlRangeAutoFormat
Imports Janus.Windows.Common

Partial Public Class frmImportCheckup
    Inherits System.Windows.Forms.Form

    Friend WithEvents GridEX1 As Janus.Windows.GridEX.GridEX
    Friend WithEvents mccHealthType As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Mefor As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Holds the "Select" and "Select2" tables, which LoadSelect and LoadSelectformat add without
    ''' first removing any earlier copy.
    ''' </summary>
    Private ds_Find As System.Data.DataSet
    Private ds_ As DataSet
    ''' <summary>
    ''' ds2 caches the PNM_HealthResult rows that showName reads through da2.
    ''' </summary>
    Dim ds2 As DataSet
    Dim da2 As Mydata
    Public Sub showName()
        Try
            Dim dr As DataRow
            Dim dt As DataTable

            dt = New DataTable
            dt.TableName = "showname"
            dt.Columns.Add(New System.Data.DataColumn("Code", GetType(String)))
            dt.Columns.Add(New System.Data.DataColumn("nname", GetType(String)))
            dt.Columns.Add(New System.Data.DataColumn("P_ID", GetType(Int64)))
            ' P_ID counts up from 1 in insertion order, so "P" gets 1, "N" gets 2 and the first
            ' health result gets 3.
            dt.Columns(2).AutoIncrement = True
            dt.Columns(2).AutoIncrementStep = 1
            dt.Columns(2).AutoIncrementSeed = 1
            ' Dropping the old table lets showName run again without a duplicate table-name error.
            If ds_.Tables.Contains("showname") Then ds_.Tables.Remove("showname")
            ds_.Tables.Add(dt)

            dr = ds_.Tables("showname").NewRow()
            dr("Code") = "P"
            dr("nname") = "รหัสพนักงาน"
            ds_.Tables("showname").Rows.Add(dr)

            dr = ds_.Tables("showname").NewRow()
            dr("Code") = "N"
            dr("nname") = "ชื่อ - นามสกุล"
            ds_.Tables("showname").Rows.Add(dr)

            ' Clearing the cached table avoids duplicate rows on repeat calls. The empty Catch
            ' covers the first call, when ds2 has no such table yet.
            Try
                ds2.Tables("PNM_HealthResult").Clear()
            Catch ex As Exception

            End Try

            sqlStr = "select * from PNM_HealthResult Order By HealthResultID"
            da2.GetDataset(ds2, sqlStr, "PNM_HealthResult")
            For Each dr2 As DataRow In ds2.Tables("PNM_HealthResult").Rows
                dr = ds_.Tables("showname").NewRow()
                ' Health result IDs become text so they fit the same Code column as "P" and "N".
                dr("Code") = CStr(dr2("HealthResultID"))
                dr("nname") = dr2("HealthResultT")
                ds_.Tables("showname").Rows.Add(dr)
            Next

            GridEX1.DropDowns(0).SetDataBinding(ds_, "showname")
        Catch ex As Exception
            ' An error at any step is shown in a message box, and the dropdown keeps whatever
            ' binding it had before.
            System.Windows.Forms.MessageBox.Show(ex.Message)

        End Try

    End Sub

    Public Sub LoadSelect()
        ' The order here fixes IDs 1 to 5, and the labels must match the Case texts in
        ' Button2_Click exactly.
        Dim tmpCode As String() = {"หมวด", "หัวข้อ", "หลักสูตร", "พนักงานและหลักสูตร", "วิทยากรและหลักสูตร"}
        Dim dt As DataTable
        Dim dr As DataRow
        dt = New DataTable
        dt.TableName = "Select"
        dt.Columns.Add(New System.Data.DataColumn("ID", GetType(Integer)))
        dt.Columns.Add(New System.Data.DataColumn("ColName", GetType(String)))
        dt.Columns(0).AutoIncrement = True
        dt.Columns(0).AutoIncrementStep = 1
        dt.Columns(0).AutoIncrementSeed = 1
        ds_Find.Tables.Add(dt)
        For i As Integer = 0 To tmpCode.Length - 1
            dr = ds_Find.Tables("Select").NewRow()
            dr(1) = tmpCode(i)
            ds_Find.Tables("Select").Rows.Add(dr)
        Next
        mccHealthType.DataSource = ds_Find.Tables("Select")
        ' Setting Text makes the first entry the default choice.
        mccHealthType.Text = "หมวด"
    End Sub
    Public Sub LoadSelectformat()
        Dim tmpCode As String() = {"dd/MM/yyyy HH:mm", "MM/dd/yyyy HH:mm", "MMM/dd/yyyy HH:mm"}
        Dim dt As DataTable
        Dim dr As DataRow
        dt = New DataTable
        dt.TableName = "Select2"
        dt.Columns.Add(New System.Data.DataColumn("ID", GetType(Integer)))
        dt.Columns.Add(New System.Data.DataColumn("ColName", GetType(String)))
        dt.Columns(0).AutoIncrement = True
        dt.Columns(0).AutoIncrementStep = 1
        dt.Columns(0).AutoIncrementSeed = 1
        ds_Find.Tables.Add(dt)
        For i As Integer = 0 To tmpCode.Length - 1
            dr = ds_Find.Tables("Select2").NewRow()
            dr(1) = tmpCode(i)
            ds_Find.Tables("Select2").Rows.Add(dr)
        Next
        Mefor.DataSource = ds_Find.Tables("Select2")
        Mefor.Text = "dd/MM/yyyy HH:mm"
        ' TextBox2 starts with the same format as the combo's default.
        TextBox2.Text = "dd/MM/yyyy HH:mm"
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Dispatch goes by the displayed text, so any text outside the five labels does nothing.
        Select Case mccHealthType.Text
            Case "หมวด"
                ing1()
            Case "หัวข้อ"
                ing2()
            Case "หลักสูตร"
                ing3()
            Case "พนักงานและหลักสูตร"
                ing4()
            Case "วิทยากรและหลักสูตร"
                ing5()
        End Select
    End Sub
End Class
