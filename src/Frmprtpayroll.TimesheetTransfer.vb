' Transfers timesheet rows into payroll for each person in the loaded Pnt_person table, but only
' when that person's PRT_DataPay record has the flag set for the row's pay period. Button2_Click
' walks the rows in order: it loads the pay flags into dsC, picks the flag column from TSPeriod,
' then either refills dsF table "f" from PRT_TimeSheet and calls SaveData, or records the person
' in an error list. Transferred and rejected counts and the rejected entries go to Error.txt in
' the startup folder, which is then opened in Notepad. NumericLiteral formats every numeric value
' placed into the SQL text.
Imports System.Data.DataSet
Partial Public Class Frmprtpayroll
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Uses the form-level fields ds, dsC, dsF, da, daC, sql and x, so ds must already hold the
    ''' Pnt_person table and a second table before the click.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Button2.Click
        cExecute = New connExecute
        Dim a As Integer, b As Integer = ds.Tables(0).Columns.Count - 1
        Dim c As Integer 'field
        Dim Y As Integer
        Dim W1 As String()
        Dim d As System.IO.FileInfo
        Dim f As System.IO.FileStream
        Dim j As Integer, k As Integer, l As Integer
        Dim error_list As List(Of ListError)
        Dim g As Integer, Progress(2) As Int64
        ReDim W1(b)
        c = 0
        Progress(0) = 0
        Progress(1) = 0
        Progress(2) = 0
        XtraProgressBar1.BarValue = 0

        ' The second table's row count is the denominator for the progress percentage.
        Progress(0) = ds.Tables(1).Rows.Count
        xgp1.Visible = True
        xgp2.Visible = True

        ' FileMode.Create empties any earlier log, and FileShare.Read lets other programs read the
        ' file while it is being written.
        f = New System.IO.FileStream(Application.StartupPath + "\Error.txt", IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.Read)
        Dim stinfo As New IO.StreamWriter(f)
        ' There is only a Finally here, so an exception still closes the log but then leaves the
        ' handler before the panels are hidden and the message is shown.
        Try
        error_list = New List(Of ListError)
        a = 0
        j = 0
        k = 0
        l = 1
        stinfo.WriteLine("จำนวนข้อมูลที่โอนทั้งหมด :" & DataGridView1.RowCount - 1 & " ข้อมูล")

        Dim w_row As DataRow, where As String
        Dim strdetailRows() As DataRow, table_index As Integer

        ' x counts rows from zero, so the row number written into period-1 error entries is
        ' zero-based.
        x = 0
        'table Pnt_person
        For Each w_row In ds.Tables("Pnt_person").Rows

            GetTime()
            If a >= 0 Then
                ' Joins the pay flags to the person so the period checks below test only this
                ' person's PRT_DataPay rows.
                where = "SELECT     PNT_Person.PersonCode, PRT_DataPay.PersonID, PRT_DataPay.Period1, PRT_DataPay.Period2, PRT_DataPay.Period3, " & _
                      "                      PRT_DataPay.Period4, PRT_DataPay.PeriodSP " & _
                      "FROM         PRT_DataPay LEFT OUTER JOIN" & _
                      "                      PNT_Person ON PRT_DataPay.PersonID = PNT_Person.PersonID " & _
                      "where PRT_DataPay.PersonID = " & NumericLiteral(w_row("personid")) & ""
                Try
                    ' Clearing first stops the previous person's Check rows from satisfying this
                    ' person's period test; a failure during the clear is swallowed.
                    dsC.Clear()
                Catch ex As Exception
                End Try
                daC.GetDataset(dsC, where, "Check")
                ' TSPeriod 1 to 4 select the Period1 to Period4 flags, and 5 selects PeriodSP; any
                ' other value matches no case and is counted neither as transferred nor as failed.
                Select Case CDec(w_row("TSPeriod"))
                    Case 1
                        ' The row passes when at least one joined row has the flag equal to 1, for
                        ' example Period1 = 1 when TSPeriod is 1.
                        strdetailRows = dsC.Tables("Check").Select("Period1 = 1 ")
                        If strdetailRows.Length > 0 Then

                            ' Doubling single quotes keeps StatusType a single SQL literal, so
                            ' O'Neil becomes 'O''Neil'.
                            sql = "select * from PRT_TimeSheet where personid = " & NumericLiteral(w_row("personid")) & " and TSYear = " & NumericLiteral(w_row("TSYear")) & " and TSMonth = " & NumericLiteral(w_row("TSMonth")) & " and TSPeriod = " & NumericLiteral(w_row("TSPeriod")) & " and StatusType = '" & w_row("StatusType").ToString().Replace("'", "''") & "' "
                            Try
                                ' On the first pass table "f" may not exist yet, so Tables("f")
                                ' returns Nothing and the resulting exception is ignored.
                                dsF.Tables("f").Clear()
                            Catch ex As Exception
                            End Try
                            da.GetDataset(dsF, sql, "f")
                            ' SaveData runs only after table "f" has been refilled with this row's
                            ' timesheet lines.
                            SaveData()
                            j += 1
                        Else
                            Dim json_list As New ListError
                            ' The period-1 failure entry carries the code, the names, the period
                            ' and the row counter; the other periods record only PersonCode's
                            ' value and asterisks.
                            json_list.Person = w_row("PersonCode") & "  " & w_row("fnameT") & "  " & w_row("LnameT") & " ไม่ตรง งวดที่ " & w_row("TSPeriod") & "   บรรทัดที่  " & x & ""

                            error_list.Add(json_list)
                            k += 1
                        End If

                    Case 2
                        strdetailRows = dsC.Tables("Check").Select("Period2 = 1 ")
                        If strdetailRows.Length > 0 Then

                            sql = "select * from PRT_TimeSheet where personid = " & NumericLiteral(w_row("personid")) & " and TSYear = " & NumericLiteral(w_row("TSYear")) & " and TSMonth = " & NumericLiteral(w_row("TSMonth")) & " and TSPeriod = " & NumericLiteral(w_row("TSPeriod")) & " and StatusType = '" & w_row("StatusType").ToString().Replace("'", "''") & "' "
                            Try
                                dsF.Tables("f").Clear()
                            Catch ex As Exception
                            End Try
                            da.GetDataset(dsF, sql, "f")
                            SaveData()
                            j += 1
                        Else
                            Dim json_list As New ListError
                            json_list.Person = w_row.Item(PersonCode) & "" & "    ***"

                            error_list.Add(json_list)
                            k += 1
                        End If

                    Case 3
                        strdetailRows = dsC.Tables("Check").Select("Period3 = 1 ")
                        If strdetailRows.Length > 0 Then

                            sql = "select * from PRT_TimeSheet where personid = " & NumericLiteral(w_row("personid")) & " and TSYear = " & NumericLiteral(w_row("TSYear")) & " and TSMonth = " & NumericLiteral(w_row("TSMonth")) & " and TSPeriod = " & NumericLiteral(w_row("TSPeriod")) & " and StatusType = '" & w_row("StatusType").ToString().Replace("'", "''") & "' "
                            Try
                                dsF.Tables("f").Clear()
                            Catch ex As Exception
                            End Try
                            da.GetDataset(dsF, sql, "f")
                            SaveData()
                            j += 1
                        Else
                            Dim json_list As New ListError
                            json_list.Person = w_row.Item(PersonCode) & "" & "    ***"

                            error_list.Add(json_list)
                            k += 1
                        End If
                    Case 4
                        strdetailRows = dsC.Tables("Check").Select("Period4 = 1 ")
                        If strdetailRows.Length > 0 Then

                            sql = "select * from PRT_TimeSheet where personid = " & NumericLiteral(w_row("personid")) & " and TSYear = " & NumericLiteral(w_row("TSYear")) & " and TSMonth = " & NumericLiteral(w_row("TSMonth")) & " and TSPeriod = " & NumericLiteral(w_row("TSPeriod")) & " and StatusType = '" & w_row("StatusType").ToString().Replace("'", "''") & "' "
                            Try
                                dsF.Tables("f").Clear()
                            Catch ex As Exception
                            End Try
                            da.GetDataset(dsF, sql, "f")
                            SaveData()
                            j += 1
                        Else
                            Dim json_list As New ListError
                            json_list.Person = w_row.Item(PersonCode) & "" & "    ***"

                            error_list.Add(json_list)
                            k += 1
                        End If
                    Case 5
                        strdetailRows = dsC.Tables("Check").Select("PeriodSP = 1 ")
                        If strdetailRows.Length > 0 Then

                            sql = "select * from PRT_TimeSheet where personid = " & NumericLiteral(w_row("personid")) & " and TSYear = " & NumericLiteral(w_row("TSYear")) & " and TSMonth = " & NumericLiteral(w_row("TSMonth")) & " and TSPeriod = " & NumericLiteral(w_row("TSPeriod")) & " and StatusType = '" & w_row("StatusType").ToString().Replace("'", "''") & "' "
                            Try
                                dsF.Tables("f").Clear()
                            Catch ex As Exception
                            End Try
                            da.GetDataset(dsF, sql, "f")
                            SaveData()
                            j += 1
                        Else
                            Dim json_list As New ListError
                            json_list.Person = w_row.Item(PersonCode) & "" & "    ***"

                            error_list.Add(json_list)
                            k += 1
                        End If

                End Select


                ' Progress(1) is the number of rows handled so far, so row 3 of 12 gives Int(3 /
                ' 12 * 100) = 25.
                Progress(1) = Progress(1) + 1
                ' The bar is updated only while it is below its maximum, so once it reaches BarMax
                ' the text and value stay unchanged.
                If XtraProgressBar1.BarValue < XtraProgressBar1.BarMax Then
                    XtraProgressBar1.BarValue = Int(Progress(1) / Progress(0) * 100)
                    ' c stays 0, so the label shows the row's first column.
                    XtraProgressBar1.TextBegin = w_row(c) & "... "
                    XtraProgressBar1.BarPerformStep(False)
                End If
                ' Lets the form repaint the progress bar and process messages during the long
                ' loop.
                Application.DoEvents()
                a += 1
            Else
                a = a + 1
            End If
            x = x + 1
        Next

        ' Counts and rejected entries are written only after the loop, so an exception part-way
        ' through leaves just the header line in the file.
        stinfo.WriteLine("จำนวนที่โอนได้ :" & j & " ข้อมูล")
        stinfo.WriteLine("จำนวนที่โอนไม่ได้ :" & k & " ข้อมูล")
        For Each item As ListError In error_list
            stinfo.WriteLine(item.Person)
        Next

        Finally
            ' Closing the writer flushes its buffer into the stream before the stream itself is
            ' closed.
            stinfo.Close()
            f.Close()
        End Try

        xgp1.Visible = False
        xgp2.Visible = False
        d = New System.IO.FileInfo(Application.StartupPath + "\Error.txt")

        ' Notepad opens only when the log has content after the writer has been flushed and
        ' closed.
        If d.Length > 0 Then
            System.Diagnostics.Process.Start("notepad.exe", Application.StartupPath + "\Error.txt")
        End If
        ' The completion message appears whether or not any rows were rejected.
        MessageBox.Show(TMsg.บันทึกเสร็จเรียบร้อย, TMsg.ข้อความ, MessageBoxButtons.OK, MessageBoxIcon.Information)


    End Sub

    ''' <summary>
    ''' Builds numeric SQL literals for the queries above.
    ''' </summary>
    Private Shared Function NumericLiteral(ByVal value As Object) As String
        ' Null or DBNull yields an empty string instead of a number.
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        ' Converting to Decimal and formatting with the invariant culture always uses "." as the
        ' decimal separator, so 1.5 becomes "1.5" under any regional setting; non-numeric text
        ' makes CDec throw.
        Return CDec(value).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function
End Class
