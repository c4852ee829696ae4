''' <summary>
''' Lets the user maintain training course types in a grid bound to the TN_Type_Course table.
''' GetData refills the form-level DataSet and rebinds the grid, and UpdateData writes each grid
''' add, edit or delete back through the same Mydata object and then reloads. A delete is refused
''' while TN_Patern__Course still references the type, or when the selected ID is 1. A hidden button
''' appears only when TextBox1 holds one exact text, and it remaps course type IDs onto three fixed
''' types with direct SQL.
''' </summary>
Public Class FrmTraintype
    Dim da As Mydata = New Mydata(adoConn, "")
    Dim dac As Mydata = New Mydata(adoConn, "")
    Dim ds As New DataSet
    Dim ds1 As New DataSet
    Dim dscombo As New DataSet
    Dim sql As String = "select *  from TN_Type_Course "
    Dim GetMasterData As New GetMasterData()

    Private Sub GetData()
        Try
            ' Reset drops both rows and schema, so the fill below rebuilds Type_Course from
            ' scratch instead of adding to old rows.
            ds.Reset()
        Catch ex As Exception
        End Try

        da.GetDataset(ds, sql, "Type_Course")
        GridEX1.DataSource = ds.Tables("Type_Course")
    End Sub
    Private Sub UpdateData()
        Try
            ' Sends the pending inserts, changes and deletions of Type_Course; a failure only
            ' shows a message.
            da.Update(ds, "Type_Course")
        Catch ex As Exception
            App.msgBoxNew.msgSaveUnComplete()
        End Try
        ' Reloads even after a failed save, so rows that did not save vanish from the grid.
        GetData()
    End Sub

    Private Sub FrmTraintype_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetData()

        If LangRe = "E" Then
            ' Runs only when the language setting is "E".
            SetCtrl(New Object() {Me, GroupBox1})

        End If
    End Sub

    Private Sub GridEX1_RecordAdded(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordAdded
        ' Each added or edited record is saved at once, one save per grid event.
        UpdateData()
    End Sub

    Private Sub GridEX1_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordUpdated
        UpdateData()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim ds As New DataSet
        Dim ds2 As New DataSet
        Dim da As New Mydata(adoConn, "")
        Dim sql As String = "select Type_CourseID from TN_Patern__Course"
        Dim dr As DataRow()
        Dim dr2 As DataRow()
        Dim i As Integer
        Try
            ds.Clear()
            ds2.Clear()
        Catch ex As Exception
        End Try

        da.GetDataset(ds, sql, "Check")
        ' Takes the selected row's first column as the type ID and looks for pattern courses that
        ' use it.
        dr = ds.Tables("Check").Select("Type_CourseID='" & GridEX1.GetValue(0) & "'")
        ' Type 1 can never be deleted here, even with no references.
        If dr.Length > 0 Or GridEX1.GetValue(0) = 1 Then
            App.msgBoxNew.msgDataUse()
        Else
            ' The row is removed through the grid, then the grid and binding edits are committed
            ' so the DataSet row is marked deleted before UpdateData sends it.
            setGridEx.DeleteRow(GridEX1)
            GridEX1.UpdateData()
            Me.BindingContext(Me.ds, "Type_Course").EndCurrentEdit()
            UpdateData()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub TextBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Enter

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '1 ภายใน
        '3 หน้างาน
        '2 ภายนอก
        Dim sql As String ' the field sql stays the grid's select for later reloads
        cExecute = New connExecute
        ' Order matters: 3 becomes 2 before 4 becomes 3, so a pattern with ID 4 ends at 3; in the
        ' reverse order it would be carried on to 2. In all, old IDs 5, 3 and 4 map to 1, 2 and 3.
        sql = "Update  TN_Patern__Course set Type_CourseID = 1 where Type_CourseID = 5 "
        cExecute.sqlStr = sql
        cExecute.cmdConnection()
        cExecute.Transaction()
        cExecute.ExecuteNonQuery()

        sql = "Update  TN_Patern__Course set Type_CourseID = 2 where Type_CourseID = 3 "
        cExecute.sqlStr = sql
        cExecute.cmdConnection()
        cExecute.Transaction()
        cExecute.ExecuteNonQuery()

        sql = "Update  TN_Patern__Course set Type_CourseID = 3 where Type_CourseID = 4 "
        cExecute.sqlStr = sql
        cExecute.cmdConnection()
        cExecute.Transaction()
        cExecute.ExecuteNonQuery()

        ' IDs 1 to 3 get fixed Thai and English names (In-house, Public, OJT), then every type
        ' above 3 is deleted.
        sql = "Update  TN_Type_Course set Type_CourseNameT = 'ภายใน' ,   Type_CourseNameE = 'In-house'   where Type_CourseID = 1 "
        cExecute.sqlStr = sql
        cExecute.cmdConnection()
        cExecute.Transaction()
        cExecute.ExecuteNonQuery()

        sql = "Update  TN_Type_Course set Type_CourseNameT = 'ภายนอก' ,   Type_CourseNameE = 'Public'   where Type_CourseID = 2 "
        cExecute.sqlStr = sql
        cExecute.cmdConnection()
        cExecute.Transaction()
        cExecute.ExecuteNonQuery()

        sql = "Update  TN_Type_Course set Type_CourseNameT = 'หน้างาน' ,   Type_CourseNameE = 'OJT'   where Type_CourseID = 3 "
        cExecute.sqlStr = sql
        cExecute.cmdConnection()
        cExecute.Transaction()
        cExecute.ExecuteNonQuery()

        sql = "delete  from  TN_Type_Course    where Type_CourseID > 3 "
        cExecute.sqlStr = sql
        cExecute.cmdConnection()
        cExecute.Transaction()
        cExecute.ExecuteNonQuery()
        ' The grid is not reloaded afterwards, so it shows the old rows until GetData runs again.
        MsgBox("แก้ไขเรียบร้อย")
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Button1 stays visible only while the text equals this value exactly.
        If TextBox1.Text = "ymp" Then
            Button1.Visible = True
        Else
            Button1.Visible = False

        End If
    End Sub
End Class
