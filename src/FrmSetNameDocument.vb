Imports System.Data.SqlClient
Imports iAnywhere.Data.AsaClient
Imports Janus.Windows.GridEX

Public Class FrmSetNameDocument

    ''' <summary>
    ''' One DataSet is shared by loading, grid binding, saving and deleting, and the grid edits the
    ''' "DOC_DocumentNametr" table inside it.
    ''' </summary>
    Dim ds_Table As New DataSet
    Dim da_Table As New Mydata(adoConn, "")
    Dim da_TableTmp As New Mydata(adoConn, "")

    ''' <summary>
    ''' Opens an empty new row with the cursor on the second column (index 1); the row is saved only
    ''' when Enter is pressed in gexStatus_KeyUp.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        gexStatus.AllowAddNew = InheritableBoolean.True
        gexStatus.RootTable.AllowAddNew = InheritableBoolean.True
        gexStatus.MoveToNewRecord()
        gexStatus.CurrentColumn = gexStatus.RootTable.Columns(1)
        gexStatus.Focus()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim adoConn_Del As New Mydata(adoConn, "")
        ' Deletion runs only on Yes. Delete and add-new permissions are switched on just around
        ' Delete and off again, so the grid does not let the user remove or add rows directly
        ' between clicks.
        If MessageBox.Show(TMsg.คุณต้องการที่จะลบข้อมูลใช่หรือไม่, TMsg.คำเตือน, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then

            gexStatus.RootTable.AllowDelete = InheritableBoolean.True
            gexStatus.AllowDelete = InheritableBoolean.True
            gexStatus.RootTable.AllowDelete = InheritableBoolean.True
            gexStatus.AllowAddNew = InheritableBoolean.True
            gexStatus.RootTable.AllowAddNew = InheritableBoolean.True
            gexStatus.Delete()
            gexStatus.AllowAddNew = InheritableBoolean.False
            gexStatus.RootTable.AllowAddNew = InheritableBoolean.False
            gexStatus.AllowDelete = InheritableBoolean.False
            gexStatus.RootTable.AllowDelete = InheritableBoolean.False
            ' Writes the removed row back to the database through UpdateNoTry, not Update.
            da_Table.UpdateNoTry(ds_Table, "DOC_DocumentNametr")
            gexStatus.RootTable.AllowDelete = InheritableBoolean.False
        End If
    End Sub

    Private Sub gexStatus_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gexStatus.KeyUp
        ' Enter (key value 13) commits the grid's pending edit into ds_Table, saves it, leaves
        ' new-row mode, reloads the stored rows and selects the first one.
        If e.KeyCode = Keys.Enter Or e.KeyValue = 13 Then
            gexStatus.UpdateData()
            da_Table.Update(ds_Table, "DOC_DocumentNametr")
            Me.BindingContext(ds_Table).EndCurrentEdit()
            gexStatus.AllowAddNew = InheritableBoolean.False
            gexStatus.RootTable.AllowAddNew = InheritableBoolean.False
            LoadData()
            gexStatus.MoveFirst()
        End If


    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub FrmSetNameDocument_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadData()
        SetDataBindings()
    End Sub

    Sub LoadData()
        ' ดึงข้อมูลจากฐานข้อมูลใส่ dataset
        Try
            ' On first load the table does not exist yet, so Clear throws; the empty Catch lets
            ' the fill below still run.
            ds_Table.Tables("DOC_DocumentNametr").Clear()
            Reset()
        Catch ex As Exception
        End Try

        sqlStr = "select * from DOC_DocumentNametr "
        da_Table.GetDataset(ds_Table, sqlStr, "DOC_DocumentNametr")
    End Sub

    Sub SetDataBindings()
        ' Binding is done once at load; later LoadData calls refill the same DataSet the grid
        ' stays bound to.
        gexStatus.SetDataBinding(ds_Table, "DOC_DocumentNametr")

    End Sub

End Class
