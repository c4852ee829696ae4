Imports System.IO
Imports Microsoft.Office.Interop.Excel
Imports System.Data.OleDb

''' <summary>
''' Shows the result of the query in str_ in a grid, then lets the user save it as XML, print it,
''' export it or chart it. The load handler runs the query once into the "Export" table of ds_table,
''' and every button handler reads that same table or the grid bound to it. Callers set str_, WH_,
''' Show_3D and related fields before showing the form, because the load handler reads them. Typing
''' a fixed value into TextBox1 reveals Button6, which deletes training-person records keyed by the
''' rows in the grid.
''' </summary>
Public Class frmShowExcelandSave
    Public str_, WH_ As String
    Public Ck_load As Integer = 0
    Public Show_3D As Boolean = False
    Dim ds_table As New DataSet()
    Dim da_table As Mydata = New Mydata(adoConn, "")
    Public  rptName as string
    Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub frmShowExcelandSave_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The filter is wrapped in parentheses and appended, so str_ "select * from T" with WH_
        ' "a=1 or b=2" becomes "select * from T where  (a=1 or b=2)". Calling the load handler
        ' twice would append the filter twice.
        If WH_ <> "" Then
            str_ = str_ & " where " & " (" & WH_ & ")"
        End If
        If LangRe = "E" Then
            Me.Text = "Preview"
            app.SetCtrl(Me, GroupBox1)
        End If
        ' On first load the "Export" table does not exist yet, so this clear throws and the empty
        ' Catch ignores it.
        Try
            ds_table.Tables("Export").Clear()
        Catch ex As Exception
        End Try
        Try
            ' If the query or the binding fails, the message is shown and the form closes instead
            ' of showing an empty grid.
            da_table.GetDataset(ds_table, str_, "Export")
            gdxExport.SetDataBinding(ds_table, "Export")
            gdxExport.RetrieveStructure()
            gdxExport.RootTable.Columns(0).Width = 40
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Me.Close()
        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim ds3 As New DataSet()
        SaveFileDialog1.Filter = "XML File|*.XML"
        SaveFileDialog1.InitialDirectory = "c:\"
        SaveFileDialog1.DefaultExt = "XML"
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Me.Text = SaveFileDialog1.FileName

            ' The file is deleted first so the write starts from an empty file rather than relying
            ' on overwrite behavior.
            If System.IO.File.Exists(SaveFileDialog1.FileName) = True Then
                System.IO.File.Delete(SaveFileDialog1.FileName)
            End If
            ' A copy is added because a DataTable can belong to only one DataSet, and ds_table
            ' must keep its table for the grid.
            ds3.Tables.Add(ds_table.Tables("Export").Copy())
            ds3.WriteXml(SaveFileDialog1.FileName)

        End If


    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim frm As New frmPrintGrex
        frm.Ojb = gdxExport
        frm.Show_()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim frm_ As New frmExportProcess
        frm_.ds_.Tables.Add(ds_table.Tables("Export").Copy())
        frm_.gdxExport = gdxExport
        Dim currentCulture As String = System.Globalization.CultureInfo.CurrentCulture.Name
        ' Under th-TH the thread switches to en-US while the export dialog runs, and the next
        ' statement restores the culture the user had.
        If currentCulture = "th-TH" Then
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
        End If
        frm_.ShowDialog()
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo(currentCulture)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            ' For the "GMonth" report, each row's _Time is rebuilt from T1 and E1, so 8:05 and
            ' 17:30 give "8:05 - 17:30". The rows are changed in place, so the grid and later
            ' saves or exports show the new text.
            If rptTR = "GMonth" AndAlso ds_table.Tables("Export").Columns.Contains("_Time") Then
                For Each dr As DataRow In ds_table.Tables("Export").Rows
                    dr("_Time") = Format(dr("T1"), "H:mm") & " - " & Format(dr("E1"), "H:mm")
                Next
            End If
            Dim frm_ As New frmGraph
            frm_.dt = ds_table.Tables("Export")
            frm_.Chart1.ChartAreas(0).Area3DStyle.Enable3D = Show_3D
            frm_.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Only this exact text reveals Button6, and the box then hides so it can't be typed into
        ' again.
        If TextBox1.Text = "3870" Then
            Button6.Visible = True
            TextBox1.Visible = False
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim chk As Integer
        Dim PersonTrainID As Integer
        For Each dr As DataRow In ds_table.Tables("Export").Rows
            ' chk starts at 0 and holds the previous row's personid, so only the first row of each
            ' consecutive run of the same personid triggers a lookup and delete.
            If dr("personid") <> chk Then
                Try
                    sql = "select PersonTrainID from Tn_trainperson where personid = " & dr("personid") & " and patern_id  = " & dr("patern_id") & " "
                    Try
                        ds_MENU.Tables("d").Clear()
                    Catch ex As Exception
                    End Try
                    da_table.GetDataset(ds_MENU, sql, "d")

                    ' If no record matches, Rows(0) throws, and the Catch shows the message and
                    ' moves on to the next row.
                    PersonTrainID = ds_MENU.Tables("d").Rows(0).Item("PersonTrainID")
                    sql = "Delete from TN_TrainPerson Where personid = " & dr("personid") & " and patern_id  = " & dr("patern_id") & "  and PersonTrainID = " & PersonTrainID & ""
                    cExecute.sqlStr = sql
                    cExecute.cmdConnection()
                    cExecute.Transaction()
                    cExecute.ExecuteNonQuery()

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
            chk = dr("personid")
        Next

    End Sub
End Class
