Public Class FrmGsetEvaluation
    ''' <summary>
    ''' Two data helpers are kept: `da` loads and saves the group table bound to `GridEX1`, and
    ''' `dac` fills the set list in `dscombo` for `GridEX5`.
    ''' </summary>
    Private da As New Mydata(adoConn, "")
    Private dac As New Mydata(adoConn, "")
    Private ds, ds1 As New DataSet
    Private ckevent_gridcellvalue As Boolean
    Private dscombo As New DataSet
    Private sql As String = "select *  from EVM_GroupSetSUS "
    ''' <summary>
    ''' Set to "Y" only after the first load, so `GridEX1_SelectionChanged` does nothing until the
    ''' group grid is bound.
    ''' </summary>
    Private dck As String
    Private Sub GetData()
        Try
            ' `Reset` drops the schema as well as the rows, so each reload rebuilds the table from
            ' the query.
            ds.Reset()
        Catch ex As Exception

        End Try

        da.GetDataset(ds, sql, "EVM_GroupSetSUS")
        GridEX1.DataSource = ds.Tables("EVM_GroupSetSUS")
        dck = "Y"
    End Sub
    Private Sub UpdateData()
        Try
            ' Sends every added, edited or deleted row in one call; on failure the message is
            ' shown, but the reload below still runs and discards the unsaved changes.
            da.Update(ds, "EVM_GroupSetSUS")
        Catch ex As Exception
            App.msgBoxNew.msgSaveUnComplete()
        End Try
        GetData()

    End Sub
    Private Sub Frmimportant_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.GetData()
    End Sub

    ''' <summary>
    ''' Each added or edited row is saved straight away, and the grid is then reloaded from the
    ''' database.
    ''' </summary>
    Private Sub GridEX1_RecordAdded(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordAdded
        Me.UpdateData()
    End Sub

    Private Sub GridEX1_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.RecordUpdated
        Me.UpdateData()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim da As Mydata
        Dim ds1, ds2 As New DataSet
        da = New Mydata(adoConn, "")
        Dim rs, rs1() As DataRow
        Dim checkSql As String = _
                   "select GroupsetsusID from EVM_SetEvolution"

        Try
            ds1.Clear() : ds2.Clear()
        Catch ex As Exception

        End Try
        ' Loads the group id of every set, so the current group can be checked for use before it
        ' is deleted.
        da.GetDataset(ds1, checkSql, "Check")
        ' `GetValue(0)` is the first column of the current group row; for group 5 the filter is
        ' `GroupsetsusID='5'`, and any match blocks the delete.
        rs1 = ds1.Tables("Check").Select("GroupsetsusID='" & GridEX1.GetValue(0) & "'")

        If rs1.Length > 0 Then

            App.msgBoxNew.msgDataUse()

        Else
            App.setGridEx.DeleteRow(GridEX1)
            ' The grid commits its pending edit first, then the binding ends its edit so the
            ' deletion reaches `ds` before it is saved.
            GridEX1.UpdateData()
            BindingContext(ds, "EVM_GroupSetSUS").EndCurrentEdit()
            Me.UpdateData()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub


    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        ' While the set panel is shown, Delete is disabled so the group being edited cannot be
        ' removed.
        If CheckBox1.Checked = True Then
            Me.Width = 866
            Me.Button2.Enabled = False
            Try
                getgroupsub()
            Catch ex As Exception

            End Try
        Else
            Me.Button2.Enabled = True
            Me.Width = 458
        End If

    End Sub
    Private Sub getgroupsub()
        Dim groupId As Integer = GridEX1.GetValue(0)
        Dim sql As String
        ' Sets already in the current group get a true `pt` flag, which ticks them in `GridEX5`.
        sql = "select * , cast(1 as bit) as pt  from EVM_SetEvolution where GroupsetsusID = " & groupId & ""
        Try
            dscombo.Tables("Gsub").Clear()
        Catch ex As Exception

        End Try
        dac.GetDataset(dscombo, sql, "Gsub")
        ' Sets that have no group are appended to the same "Gsub" table, so one list holds both
        ' kinds.
        sql = "select * , cast(0 as bit) from EVM_SetEvolution where GroupsetsusID is null  "
        Try
        Catch ex As Exception

        End Try
        dac.GetDataset(dscombo, sql, "Gsub")

        Dim dv As New DataView(dscombo.Tables("Gsub"))
        dv.Sort = "Set_code asc"
        ' Sorts by `Set_code` and keeps only distinct rows of the four columns. The table is then
        ' cleared and refilled from this result.
        Dim dt As DataTable = dv.ToTable(True, "pt", "Set_code", "Set_Name", "Set_id")
        dscombo.Tables("Gsub").Clear()
        dscombo.Tables("Gsub").Merge(dt)

        GridEX5.SetDataBinding(dscombo, "Gsub")
        GridEX5.Refetch()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Commits any pending tick in `GridEX5` to `dscombo` before the rows are read.
        GridEX5.UpdateData()


        For Each dr As DataRow In dscombo.Tables("Gsub").Rows
            Try


                ' Ticked rows are moved to the selected group and unticked rows have their group
                ' cleared, one update per row; a failed row stops the save and is reported
                ' instead of the success message.
                If dr("pt") = True Then
                    Try
                        Dim vbol1 As Integer = dr("Set_id")
                        ' Each row is written against the group currently selected in `GridEX1`.
                        Dim vbol11 As Integer = GridEX1.GetValue(0)

                        cmdsqlStr = " Update  EVM_SetEvolution  set  GroupsetsusID = " & vbol11 & "  where Set_id = " & vbol1 & " "
                        cExecute.sqlStr = cmdsqlStr
                        cExecute.cmdConnection()
                        cExecute.ExecuteNonQuery()
                    Catch ex As Exception
                        App.msgBoxNew.msgSaveUnComplete()
                        Exit Sub
                    End Try

                Else
                    Try
                        Dim vbol1 As Integer = dr("Set_id")
                        Dim vbol11 As Integer = GridEX1.GetValue(0)

                        cmdsqlStr = " Update  EVM_SetEvolution  set  GroupsetsusID  = null where Set_id = " & vbol1 & " "
                        cExecute.sqlStr = cmdsqlStr
                        cExecute.cmdConnection()
                        cExecute.ExecuteNonQuery()
                    Catch ex As Exception
                        App.msgBoxNew.msgSaveUnComplete()
                        Exit Sub
                    End Try

                End If
            Catch ex As Exception

            End Try

        Next
        ' Shown only when the loop finishes, since a failed update exits earlier.
        MsgBox("บันทึกสำเร็จ")
    End Sub

    Private Sub GridEX1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.SelectionChanged

        Try
            If dck = "Y" Then
                ' Keeps the set list in step with the selected group while the panel is open;
                ' errors from an empty selection are ignored.
                If Me.CheckBox1.Checked = True Then getgroupsub()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
