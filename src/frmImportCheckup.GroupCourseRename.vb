' Renames group-course and course records in bulk from an imported sheet held in result, once the
' user confirms. Button8_Click skips the sheet's first row. It reads each later row as four
' old/new pairs: columns 0 and 1 for group code, 2 and 3 for group name, 4 and 5 for course code,
' and 6 and 7 for course name. For each non-empty old value it first looks the value up, and only
' when it is found does it run a parameterized update that swaps in the new value. Failed updates
' are collected instead of stopping the run, and a progress bar advances once per row.
Partial Public Class frmImportCheckup
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button2 As System.Windows.Forms.Button

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ing4standard()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' The default button is No, so pressing Enter at this prompt cancels the save.
        If MessageBox.Show("คุณต้องการบันทึกข้อมูล ใช่หรือไม่", "ข้อความ", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim ColS As Integer
        ColS = result.Tables(0).Columns.Count

        Dim Listerror As New ArrayList
        Dim Listsave As New ArrayList
        Dim ListRowError As New ArrayList
        Dim ListRowSave As New ArrayList
        ' Slot 0 holds the total row count and slot 1 the rows handled so far; together they drive
        ' the progress percentage.
        Dim listAll(2) As Long
        listAll(0) = 0
        listAll(1) = 0
        listAll(2) = 0
        XtraProgressBar1.BarValue = 0

        listAll(0) = result.Tables(0).Rows.Count

        xgp1.Visible = True
        xgp2.Visible = True


        ' --------------------  TN_GroupCourse ------------------
        sqlStr = "SELECT * FROM TN_GroupCourse"
        ' Clearing first stops reloaded rows from piling onto an earlier load; the empty Catch
        ' covers the first run, when the table does not yet exist in ds and the lookup gives
        ' Nothing.
        Try
            ds.Tables("TN_GroupCourse").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sqlStr, "TN_GroupCourse")
        ' -------------- Course-----------------------
        sqlStr = "SELECT * FROM TN_Course"
        Try
            ds.Tables("TN_Course").Clear()
        Catch ex As Exception

        End Try
        da.GetDataset(ds, sqlStr, "TN_Course")

        ' intR stays 0 only for the first row, which is treated as a header and skipped; the Else
        ' branch at the bottom of the loop raises it once, so every later row is processed.
        Dim intR As Integer = 0
        'สำหรับเช็ค ว่าถ้าครั้งแรกเรียก Header ปั๊งๆเลย 

        Dim cn As New connExecute
        Dim CnUp As New connExecute
        Dim result2 As String

        cExecute = New connExecute
        cExecute.cmdConnection()
        For Each row As DataRow In result.Tables(0).Rows '--------------- Begin Result

            If intR > 0 Then

                '------------------------TN_GroupCourse---------------------------------
                If row(0) & "" <> "" Then
                    ' Apostrophes are stripped rather than escaped, so an old value such as O'Neil
                    ' is looked up as ONeil; the update below strips them the same way, so the
                    ' lookup and the update match the same stored value.
                    sqlStr = " SELECT Group_Code From TN_GroupCourse " _
                    & " Where Group_Code ='" & Replace(row(0) & "", "'", "") & "'"
                    cExecute.sqlStr = sqlStr
                    cExecute.cmdTxt()
                    result2 = cExecute.ExecuteScalar

                    ' An empty lookup result skips the rename, so only an old value that already
                    ' exists is updated.
                    If result2 = "" Then
                    Else
                        ' The ? placeholders are positional, so the new value (column 1) must be
                        ' added before the old value (column 0); swapping the two
                        ' sqlParameter_Value calls would reverse the rename.
                        cmdsqlStr = " update  TN_GroupCourse set Group_Code=? " _
                        & " where Group_Code=?"


                        cn.sqlStr = cmdsqlStr
                        cn.cmdConnection()

                        cn.sqlParameter_Value("@p1", "NV", Replace(row(1) & "", "'", ""))
                        cn.sqlParameter_Value("@p2", "NV", Replace(row(0) & "", "'", ""))


                        ' A failed update is recorded, and the loop goes on to the next pair.
                        Try
                            cn.ExecuteNonQuery()
                        Catch ex As Exception
                            Listerror.Add(ex.Message)
                        End Try
                    End If

                End If
                ' Same lookup-then-update as the block above, applied to group names with column 2
                ' as old and column 3 as new.
                If row(2) & "" <> "" Then
                    sqlStr = " SELECT Group_Name From TN_GroupCourse " _
                    & " Where Group_Name ='" & Replace(row(2) & "", "'", "") & "'"
                    cExecute.sqlStr = sqlStr
                    cExecute.cmdTxt()
                    result2 = cExecute.ExecuteScalar

                    If result2 = "" Then
                    Else
                        cmdsqlStr = " update  TN_GroupCourse set Group_Name=? " _
                        & " where Group_Name=?"


                        cn.sqlStr = cmdsqlStr
                        cn.cmdConnection()

                        cn.sqlParameter_Value("@p1", "NV", Replace(row(3) & "", "'", ""))
                        cn.sqlParameter_Value("@p2", "NV", Replace(row(2) & "", "'", ""))


                        Try
                            cn.ExecuteNonQuery()
                        Catch ex As Exception
                            Listerror.Add(ex.Message)
                        End Try
                    End If

                End If
                '------------------------Course---------------------------------
                If row(4) & "" <> "" Then
                    ' Course codes follow the same pattern, with column 4 as old and column 5 as
                    ' new.
                    sqlStr = " SELECT Course_Code From TN_Course " _
                    & " Where Course_Code ='" & Replace(row(4) & "", "'", "") & "'"
                    cExecute.sqlStr = sqlStr
                    cExecute.cmdTxt()
                    result2 = cExecute.ExecuteScalar

                    If result2 = "" Then
                    Else
                        cmdsqlStr = " update TN_Course set Course_Code=? " _
                        & " where Course_Code=? "

                        cn.sqlStr = cmdsqlStr
                        cn.cmdConnection()

                        cn.sqlParameter_Value("@p1", "NV", Replace(row(5) & "", "'", ""))
                        cn.sqlParameter_Value("@p2", "NV", Replace(row(4) & "", "'", ""))


                        Try
                            cn.ExecuteNonQuery()
                        Catch ex As Exception
                            Listerror.Add(ex.Message)
                        End Try
                    End If

                End If

                If row(6) & "" <> "" Then

                    ' Course names follow the same pattern, with column 6 as old and column 7 as
                    ' new.
                    sqlStr = " SELECT Course_Name From TN_Course " _
                    & " Where Course_Name ='" & Replace(row(6) & "", "'", "") & "'"
                    cExecute.sqlStr = sqlStr
                    cExecute.cmdTxt()
                    result2 = cExecute.ExecuteScalar

                    If result2 = "" Then
                    Else
                        cmdsqlStr = " update TN_Course set Course_Name=? " _
                        & " where Course_Name=? "

                        cn.sqlStr = cmdsqlStr
                        cn.cmdConnection()

                        cn.sqlParameter_Value("@p1", "NV", Replace(row(7) & "", "'", ""))
                        cn.sqlParameter_Value("@p2", "NV", Replace(row(6) & "", "'", ""))


                        Try
                            cn.ExecuteNonQuery()
                        Catch ex As Exception
                            Listerror.Add(ex.Message)
                        End Try
                    End If

                End If


            Else
                intR = intR + 1
            End If

            ' Lets the form repaint and show the progress panels while this loop runs on the UI
            ' thread.
            Application.DoEvents()


            listAll(1) = listAll(1) + 1
            If XtraProgressBar1.BarValue < XtraProgressBar1.BarMax Then
                ' Gives the percentage of rows handled, header included: with 200 rows in the
                ' sheet, after 50 rows this is Int(50 / 200 * 100) = 25. Once the value reaches
                ' BarMax, the guard above stops further updates.
                XtraProgressBar1.BarValue = CInt(Int(listAll(1) / listAll(0) * 100))
                XtraProgressBar1.TextBegin = ""
                XtraProgressBar1.BarPerformStep(False)
            End If

        Next '--------------- Loop Result
        xgp1.Visible = False
        xgp2.Visible = False
        ' The success message is shown only if every update succeeded.
        If Listerror.Count > 0 Then
            ' Only the first error message is shown, together with the total number of failed
            ' updates.
            MessageBox.Show("บันทึกไม่สำเร็จ " & Listerror.Count & " รายการ" & vbCrLf & Listerror(0).ToString(), "ข้อความ")
        Else
            MessageBox.Show("บันทึกสำเร็จ", "ข้อความ")
        End If
    End Sub
    Public Class Person_Data
        Public PersonID As String
        Public TpyeH As String
        Public result As String
    End Class
    Public Class ListError
        Public Person As String
    End Class


End Class
