''' <summary>
''' Loads rows from Z_T1 and builds an in-memory child table Z_T2 with one row per parent. Each
''' child row carries the parent's Patern_ID, a fixed label, Q1 false and N = 1. The two tables are
''' linked by Patern_ID and shown in GridEX3 as parent and child. On Button1, TmpSave clears this
''' machine's rows in TN_tmpReportF21 and writes one row per Z_T1 row, with Q1..Q6 flags read back
''' from ds_DataLoad.
''' </summary>
Public Class frmTest
    Dim ds_DataLoad As New DataSet()
    Dim da_DataLoad As New Mydata(adoConn, "")

    Private Sub frmTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlStr = "select  Patern_ID,NNN as Name_ from Z_T1 "
        da_DataLoad.GetDataset(ds_DataLoad, sqlStr, "Z_T1")
        Dim tmpRow1 As DataRow
        Dim tmpRow2 As DataRow
        Dim dt As New DataTable
        dt.TableName = "Z_T2"

        dt.Columns.Add(New DataColumn("Patern_ID", GetType(Decimal)))
        dt.Columns.Add(New DataColumn("Name_", GetType(String)))
        dt.Columns.Add(New DataColumn("Q1", GetType(Boolean)))
        dt.Columns.Add(New DataColumn("N", GetType(Integer)))
        ds_DataLoad.Tables.Add(dt)
        For Each tmpRow1 In ds_DataLoad.Tables("Z_T1").Rows
            tmpRow2 = ds_DataLoad.Tables("Z_T2").NewRow
            tmpRow2("Patern_ID") = tmpRow1("Patern_ID")
            ' Every child row gets the same label; it is not read from Z_T1.
            tmpRow2("Name_") = "ข้อ 1"
            tmpRow2("Q1") = 0
            tmpRow2("N") = 1
            ds_DataLoad.Tables("Z_T2").Rows.Add(tmpRow2)
        Next

        Try
            ' The Contains check stops a duplicate name being added; any other error here is
            ' ignored, and binding goes on.
            If Not ds_DataLoad.Relations.Contains("Relation1") Then
                ds_DataLoad.Relations.Add("Relation1", ds_DataLoad.Tables("Z_T1").Columns("Patern_ID"), ds_DataLoad.Tables("Z_T2").Columns("Patern_ID"))
            End If
        Catch ex As Exception

        End Try

        GridEX3.SetDataBinding(ds_DataLoad, "Z_T1")
        ' Binding the child level to Relation1 makes the grid show each Z_T2 row under the Z_T1
        ' row with the same Patern_ID.
        GridEX3.RootTable.ChildTables(0).DataMember = "Relation1"

    End Sub

    Public Sub TmpSave()
        Dim tmpRow As DataRow
        Dim imax As Integer
        Dim tmpSearch(6) As Integer

        ' Pushes any cell still being edited into ds_DataLoad, so the Q1 ticks read below are
        ' current.
        Me.GridEX3.UpdateData()

        Try
            cExecute = New connExecute
            cExecute.BeginTransaction()

            ' The machine name, with quotes doubled, keys the rows so each computer clears and
            ' refills only its own.
            cmdsqlStr = " delete   from TN_tmpReportF21 Where ComName = '" & Environment.MachineName.Replace("'", "''") & "'"

            cExecute.sqlStr = cmdsqlStr
            cExecute.cmdConnection()

            cExecute.Transaction()
            cExecute.ExecuteNonQuery()
            cExecute.CommitTransaction()
        Catch ex As Exception
            cExecute.RollbackTransaction()
            ' If clearing fails, nothing is inserted.
            Exit Sub
        End Try

        Dim dv As System.Data.DataView
        For Each tmpRow In ds_DataLoad.Tables("Z_T1").Rows
            dv = New System.Data.DataView(ds_DataLoad.Tables("Z_T2"))

            ' Index 0 is unused. Only N = 1 rows and a Q1 column exist, so for a ticked parent the
            ' flags come out as 1,0,0,0,0,0.
            For imax = 1 To 6
                tmpSearch(imax) = 0
                dv.RowFilter = "N=" & CStr(imax) & " and Patern_ID =" & tmpRow("Patern_ID")
                If dv.Count > 0 Then
                    If dv(0)("Q" & CStr(imax)) = True Then
                        tmpSearch(imax) = 1
                    End If
                End If
            Next imax
            Try
                cExecute = New connExecute
                cExecute.BeginTransaction()

                cmdsqlStr = "insert into TN_tmpReportF21(Patern_ID,Q1,Q2,Q3,Q4,Q5,Q6,Num,ComName)values(" & tmpRow("Patern_ID") & "," & tmpSearch(1) & "," & tmpSearch(2) & "," & tmpSearch(3) & "," & tmpSearch(4) & "," & tmpSearch(5) & "," & tmpSearch(6) & ",0,'" & Environment.MachineName.Replace("'", "''") & "')"

                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()

                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
                cExecute.CommitTransaction()
            Catch ex As Exception
                ' A failed insert rolls back that row only, and the loop goes on to the next
                ' parent.
                cExecute.RollbackTransaction()
            End Try
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TmpSave()
    End Sub
End Class
