''' <summary>
''' Lets a user build the list of training patterns assigned to one person (empaddpersonid) and save
''' it to TN_TrainPerson. GridEX2 holds the person's current assignments in table "grid2". GridEX1
''' lists candidate patterns chosen by one of three radio buttons, and each candidate query excludes
''' the ids already in GridEX2 through the list that gridcount builds, so gridcount must run first,
''' and gridperson then fills the pergg count. The add buttons append Added rows to grid2, the
''' delete buttons mark grid2 rows Deleted, and updatedata turns those row states into insert and
''' delete statements. chkcaseplan and chkall record the active mode, and the GridEX1 click and
''' selection handlers read them.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Used only by gridperson for the per-pattern person counts; da serves every other load.
    ''' </summary>
    Dim dan As New Mydata(adoConn, "")
    ''' <summary>
    ''' Holds the tables "plan", "grid2", "gperson1", "yera", the course lookup and the "grid1"
    ''' produced by gri1 and griall.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Receives only gri1plan's "grid1", so GridEX1 may be bound to a table in either dataset;
    ''' gridperson and Button3 reach it through GridEX1.DataSource and follow whichever is bound.
    ''' </summary>
    Dim ds1 As New DataSet
    Dim da As New Mydata(adoConn, "")
    Dim GetMasterData As New GetMasterData
    Dim sql2 As String
    ''' <summary>
    ''' Per-row piece and accumulated result of gridcount; for assigned ids 5 and 9, GraidstrToTal
    ''' becomes '5','9' and is pasted into a NOT IN list.
    ''' </summary>
    Dim Graidstr1 As String
    Dim Graidstr2 As String
    Dim GraidstrToTal As String
    Dim b1 As String
    ''' <summary>
    ''' "n" when GridEX2 has no rows, telling the candidate queries to leave out the NOT IN clause;
    ''' otherwise empty.
    ''' </summary>
    Dim chkgrid2count As String
    ''' <summary>
    ''' "Y" while RadioButton4 is checked; gidplan and the GridEX1 click/selection handlers act on
    ''' it.
    ''' </summary>
    Dim chkcaseplan As String
    ''' <summary>
    ''' "Y" while RadioButton6 is checked; enables the button toggling in the GridEX1
    ''' click/selection handlers.
    ''' </summary>
    Dim chkall As String
    ''' <summary>
    ''' Text of GridEX1 columns 0, 4 and 6 captured by Button27; if a read throws, the empty Catch
    ''' leaves the values from the previous click in place.
    ''' </summary>
    Dim dt_temp As String
    Dim dt_temp1 As String
    Dim dt_temp4 As String

    ''' <summary>
    ''' Loads the rows of TN_TrainPersonAllow for the person into GridEX3 and fills its course
    ''' drop-down.
    ''' </summary>
    Private Sub gidplan()

        ' The query is only built in plan mode; RadioButton4 sets chkcaseplan to "Y" before
        ' calling this, otherwise sql would keep whatever the last loader left in it.
        If chkcaseplan = "Y" Then
            sql = "select * from TN_TrainPersonAllow where  personid = " & empaddpersonid & " "
        End If


        ' On the first call the table does not exist yet, so Tables("plan") returns Nothing and
        ' Clear throws; the empty Catch lets the first load proceed.
        Try
            ds.Tables("plan").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "plan")
        GridEX3.DataSource = ds.Tables("plan")
        GetMasterData.GetCourse(ds, da)
        ' Binds to "TN_Course" in ds, so the table must be present after GetCourse has run on the
        ' line above.
        GridEX3.DropDowns("DropDown1").SetDataBinding(ds, "TN_Course")
        If LangRe = "E" Then

            Label1.Text = "Plan Training all for  " & empname & "    " & empsubname
        Else
            Label1.Text = "แผนการอบรมทั้งหมดของ  " & empname & "    " & empsubname
        End If


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Passes the selected candidate's Column1 and Column7 through shared variables, because
        ' the dialog opened next takes no arguments.
        emppaname = GridEX1.GetValue("Column1")
        emppatern = GridEX1.GetValue("Column7")

        Dim frm As New Frminsertpatern
        frm.StartPosition = FormStartPosition.CenterParent
        frm.ShowDialog()
        ' Reloading clears "grid2", so any added or deleted rows not yet saved with Button1 are
        ' discarded.
        grid2()
    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Close()
    End Sub

    Private Sub grid2()
        ' The WHERE on TN_TrainPerson.personid keeps only patterns that have a TN_TrainPerson row
        ' for this person, even though the join is LEFT OUTER.
        sql = "SELECT DISTINCT TN_Patern__Course.Trainstatus,TN_Patern__Course.Patern_Name, TN_Patern__Course.Patern_N, TN_Patern__Course.Patern_Hour,TN_Patern__Course.patern_id " & _
                         "FROM         TN_Patern__Course LEFT OUTER JOIN " & _
                         "                     TN_TrainPerson ON TN_Patern__Course.Patern_ID = TN_TrainPerson.Patern_ID " & _
                         " where TN_TrainPerson.personid = " & empaddpersonid & " and companyid = " & CompanyID & " "
        Try
            ds.Tables("grid2").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "grid2")

        GridEX2.DataSource = ds.Tables("grid2")
    End Sub

    ''' <summary>
    ''' Walks GridEX2 with MoveFirst/MoveNext and reads cell index 3 of each current row to build
    ''' the quoted, comma-separated exclusion list. Every field is reset first, so each call
    ''' reflects the grid as it is now.
    ''' </summary>
    Private Sub gridcount()
        Graidstr1 = ""
        Graidstr2 = ""
        GraidstrToTal = ""
        chkgrid2count = ""

        If GridEX2.RowCount = 0 Then
            chkgrid2count = "n"
        Else
            GridEX2.MoveFirst()
            ' i counts rows from 1, so the row where i reaches RowCount is the last one and gets
            ' no trailing comma; with 3 rows the output is 'a','b','c'.
            For i As Integer = 1 To GridEX2.RowCount
                Graidstr1 = ""
                If i >= GridEX2.RowCount Then
                    Graidstr1 = "'" & QuoteText(GridEX2.GetValue(3)) & "'"
                    GraidstrToTal = GraidstrToTal & Graidstr1
                Else
                    Graidstr1 = "'" & QuoteText(GridEX2.GetValue(3)) & "'" & ","
                    GraidstrToTal = GraidstrToTal & Graidstr1
                End If
                GridEX2.MoveNext()
            Next
            If GraidstrToTal = "" Then
                chkgrid2count = "n"
            End If
        End If

    End Sub

    Private Function QuoteText(ByVal value As Object) As String
        ' Doubles embedded apostrophes so the value stays inside its quoted SQL literal; O'Neil
        ' becomes O''Neil.
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Lists patterns linked through TN_TrainPerson to any person holding position empaddpo,
    ''' without the Trainstatus = 0 filter that gri1 and gri1plan apply.
    ''' </summary>
    Private Sub griall()
        ' With no assigned rows the NOT IN list would be empty, and "not in ( )" is not valid SQL,
        ' so a query without that clause is used.
        If chkgrid2count = "n" Then
            sql = "SELECT DISTINCT " & _
                         "                     TN_Patern__Course.Patern_Name, TN_Patern__Course.Patern_N, TN_Patern__Course.Patern_Hour, " & _
                         "        TN_Patern__Course.Trainstatus,TN_Patern__Course.Patern_ID   ,TN_Patern__Course.pergg FROM         TN_TrainPerson RIGHT OUTER JOIN " & _
                         "                     TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID RIGHT OUTER JOIN " & _
                         "                     PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID RIGHT OUTER JOIN " & _
                         "                     PNM_Position ON PNT_Person.PositionID = PNM_Position.PositionID " & _
                         "       WHERE(PNM_Position.PositionID = " & empaddpo & ") and TN_Patern__Course.companyid = " & CompanyID & " "
        Else
            sql = "SELECT DISTINCT " & _
                              "                     TN_Patern__Course.Patern_Name, TN_Patern__Course.Patern_N, TN_Patern__Course.Patern_Hour, " & _
                              "        TN_Patern__Course.Trainstatus ,TN_Patern__Course.Patern_ID  ,  TN_Patern__Course.pergg FROM         TN_TrainPerson RIGHT OUTER JOIN " & _
                              "                     TN_Patern__Course ON TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID RIGHT OUTER JOIN " & _
                              "                     PNT_Person ON TN_TrainPerson.PersonID = PNT_Person.PersonID RIGHT OUTER JOIN " & _
                              "                     PNM_Position ON PNT_Person.PositionID = PNM_Position.PositionID " & _
                              "       WHERE(PNM_Position.PositionID = " & empaddpo & ")  and TN_Patern__Course.companyid = " & CompanyID & " and TN_Patern__Course.patern_id not in (" & GraidstrToTal & " ) "
        End If

        Try
            ds.Tables("grid1").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "grid1")
        GridEX1.DataSource = ds.Tables("grid1")
    End Sub

    ''' <summary>
    ''' Lists patterns with Trainstatus = 0 whose Course_ID appears in TN_TrainPersonAllow for this
    ''' person. The result goes into ds1 rather than ds.
    ''' </summary>
    Private Sub gri1plan()
        If chkgrid2count = "n" Then
            sql = "SELECT DISTINCT     TN_Patern__Course.Trainstatus   ,     TN_Patern__Course.writeby6 ," & _
            "  TN_Patern__Course.writeby7 , " & _
            "  TN_Patern__Course.writeby8,  " & _
            "  TN_Patern__Course.Patern_Name, TN_Patern__Course.Patern_ID, TN_Patern__Course.Patern_N, TN_Patern__Course.Patern_Hour, " & _
                                "TN_Patern__Course.Course_ID,TN_Patern__Course.pergg   FROM         TN_Patern__Course LEFT OUTER JOIN " & _
                                "                     TN_TrainPersonAllow ON TN_Patern__Course.Course_ID = TN_TrainPersonAllow.Course_ID " & _
                                "WHERE  TN_Patern__Course.companyid = " & CompanyID & " and   TN_Patern__Course.Trainstatus = 0 and (TN_TrainPersonAllow.PersonID = " & empaddpersonid & ")"
        Else
            sql = "SELECT DISTINCT         TN_Patern__Course.Trainstatus , " & _
            "  TN_Patern__Course.writeby6 ," & _
               "  TN_Patern__Course.writeby7 ," & _
                "   TN_Patern__Course.writeby8," & _
                "    TN_Patern__Course.Patern_Name, TN_Patern__Course.Patern_ID, TN_Patern__Course.Patern_N, TN_Patern__Course.Patern_Hour, " & _
                                "TN_Patern__Course.pergg    ,       TN_Patern__Course.Course_ID  FROM         TN_Patern__Course LEFT OUTER JOIN " & _
                                "                     TN_TrainPersonAllow ON TN_Patern__Course.Course_ID = TN_TrainPersonAllow.Course_ID " & _
                                "WHERE  TN_Patern__Course.companyid = " & CompanyID & " and  TN_Patern__Course.Trainstatus = 0 and (TN_TrainPersonAllow.PersonID = " & empaddpersonid & ") " & _
                        "and  TN_Patern__Course.patern_id not in ( " & GraidstrToTal & " ) "
        End If

        Try
            ds1.Tables("grid1").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds1, sql, "grid1")


        GridEX1.DataSource = ds1.Tables("grid1")

    End Sub

    ''' <summary>
    ''' Lists patterns with Trainstatus = 0 that TN_Planposition ties to position empaddpo.
    ''' </summary>
    Private Sub gri1()

        If chkgrid2count = "n" Then
            sql = "SELECT DISTINCT  TN_Patern__Course.Trainstatus ," & _
            "TN_Patern__Course.Patern_Name, TN_Patern__Course.Patern_N,TN_Patern__Course.Patern_Hour,TN_Patern__Course.pergg,TN_Patern__Course.patern_id " & _
                     " FROM         TN_Patern__Course LEFT OUTER JOIN " & _
                     "                     TN_TrainPerson ON TN_Patern__Course.Patern_ID = TN_TrainPerson.Patern_ID LEFT OUTER JOIN " & _
                     "                     TN_Planposition ON TN_Patern__Course.Patern_ID = TN_Planposition.Patern_ID where  TN_Patern__Course.companyid = " & CompanyID & " and  TN_Patern__Course.Trainstatus = 0 and TN_Planposition.positionid = " & empaddpo & " "
        Else
            sql = "SELECT DISTINCT   TN_Patern__Course.Trainstatus , TN_Patern__Course.Patern_Name, TN_Patern__Course.Patern_N,TN_Patern__Course.Patern_Hour,TN_Patern__Course.pergg,TN_Patern__Course.patern_id " & _
                               " FROM         TN_Patern__Course LEFT OUTER JOIN " & _
                               "                     TN_TrainPerson ON TN_Patern__Course.Patern_ID = TN_TrainPerson.Patern_ID LEFT OUTER JOIN " & _
                                "                     TN_Planposition ON TN_Patern__Course.Patern_ID = TN_Planposition.Patern_ID where  TN_Patern__Course.companyid = " & CompanyID & " and TN_Patern__Course.Trainstatus = 0 and TN_Planposition.positionid = " & empaddpo & "  and TN_Patern__Course.patern_id not in ( " & GraidstrToTal & " )  "
        End If


        Try
            ds.Tables("grid1").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "grid1")
        GridEX1.DataSource = ds.Tables("grid1")
    End Sub

    ''' <summary>
    ''' For each candidate row, queries TN_TrainPerson for the people assigned to that pattern and
    ''' writes the row count into pergg. The cast on DataSource requires GridEX1 to be bound to a
    ''' DataTable, which every loader does.
    ''' </summary>
    Private Sub gridperson()

        Dim c As Integer
        c = GridEX1.RowCount
        Dim dt As DataTable = GridEX1.DataSource
        GridEX1.MoveFirst()
        For Each a As DataRow In dt.Rows
            If dt.Rows.Count = 0 Then
                Exit Sub
            End If
            ' One query per candidate row, so a list of 20 patterns costs 20 round trips.
            sql = "select personid  from TN_TrainPerson,TN_Patern__Course where TN_Patern__Course.patern_id = TN_TrainPerson.patern_id and   TN_Patern__Course.patern_id = '" & QuoteText(a("patern_id")) & "' "
            Try
                ds.Tables("gperson1").Clear()
            Catch ex As Exception
            End Try
            dan.GetDataset(ds, sql, "gperson1")
            ' If 4 TN_TrainPerson rows reference the pattern, pergg becomes 4.
            c = ds.Tables("gperson1").Rows.Count
            a("pergg") = c
            GridEX1.MoveNext()
        Next
        ' Pushes the pergg edits made directly on the DataRows through to the grid.
        GridEX1.UpdateData()
    End Sub


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loads the assignments before any radio button is used, so the first gridcount sees the
        ' person's current patterns.
        grid2()
        ' 440 is the full width; plan mode narrows GridEX1 to 248 to make room for GridEX3.
        GridEX1.Width = 440
        If LangRe = "E" Then
            SetCtrl(Me, GroupBox1)
            RadioButton4.Text = "Employee in plan"
            RadioButton5.Text = "This position is just Train"
            RadioButton6.Text = "Training course in position"
        End If
    End Sub

    Private Sub RadioButton5_CheckedChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged

        GridEX1.Width = 440
        If RadioButton5.Checked = True Then
            ' Order matters: gridcount sets the exclusion list that gri1 reads, and gridperson
            ' needs the new binding to fill pergg.
            gridcount()
            Button3.Enabled = True
            Button27.Enabled = True
            Button1.Enabled = True
            gri1()
            gridperson()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Runs on both check and uncheck; the Else branch restores the full-width layout when another
    ''' mode is chosen.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged

        If RadioButton4.Checked = True Then
            gridcount()
            gri1plan()
            Button3.Enabled = True
            Button27.Enabled = True
            Button1.Enabled = True
            gridperson()
            GridEX3.Visible = True
            GridEX1.Width = 248
            ' Must be set before gidplan, which builds its query only when this flag is "Y".
            chkcaseplan = "Y"
            gidplan()
            Label1.Visible = True
        Else
            chkcaseplan = "N"
            GridEX3.Visible = False
            Label1.Visible = False
            GridEX1.Width = 440
        End If
    End Sub

    Private Sub yera()

        sql = " "
        Try
            ds.Tables("yera").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "yera")

    End Sub

    Private Sub GridEX1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.SelectionChanged

        If chkcaseplan = "Y" Then
            Dim id As Integer = Nothing

            id = CInt(GridEX1.GetValue("Column5"))

            ' Plan mode: searches GridEX3 for a row whose column 2 equals Column5 of the selected
            ' candidate, moving to the matching plan entry.
            GridEX3.Find(GridEX3.RootTable.Columns(2), Janus.Windows.GridEX.ConditionOperator.Equal, GridEX1.GetValue("Column5"), -1, 1)
        End If
        ' In all-position mode a true value in cell 5 makes only Button2 (the pattern dialog)
        ' usable and disables adding and saving; otherwise the reverse.
        If chkall = "Y" Then
            If GridEX1.GetValue(5) = True Then
                Button3.Enabled = False
                Button27.Enabled = False
                Button2.Enabled = True
                Button1.Enabled = False
            Else

                Button3.Enabled = True
                Button27.Enabled = True
                Button1.Enabled = True
                Button2.Enabled = False
            End If
        End If

    End Sub

    Private Sub GridEX3_FormattingRow(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles GridEX3.FormattingRow



    End Sub

    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged

        GridEX1.Width = 440
        If RadioButton6.Checked = True Then
            gridcount()
            griall()
            gridperson()
            ' Set after loading; chkall only governs button toggling in the GridEX1 handlers.
            chkall = "Y"
        Else
            chkall = "N"
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        updatedata()
    End Sub


    ''' <summary>
    ''' Turns grid2's pending row states into SQL: Deleted rows become deletes and Added rows become
    ''' inserts, while Modified and Unchanged rows are skipped. The placeholders are positional "?",
    ''' so parameters must be added in the order they appear in each statement.
    ''' </summary>
    Private Sub updatedata()
        cExecute = New connExecute

        For Each drData As DataRow In ds.Tables("grid2").Rows
            Dim id As Integer
            If drData.RowState = DataRowState.Deleted Then

                ' A Deleted row throws if its Current version is read, so the id comes from the
                ' Original version.
                id = drData("Patern_id", DataRowVersion.Original)
                sql2 = "Delete from TN_TrainPerson Where Patern_ID=? and PersonID = ?"

                cExecute.sqlStr = sql2
                cExecute.cmdConnection()
                cExecute.sqlParameter_Value("@p1", "NM", "" & id & "")
                cExecute.sqlParameter_Value("@p2", "NM", "" & empaddpersonid & "")
                cExecute.ExecuteNonQuery()

            ElseIf drData.RowState = DataRowState.Added Then
                id = drData("Patern_id", DataRowVersion.Current)
                cmdsqlStr = " insert into TN_TrainPerson ( PersonID,Patern_ID,Tmp_status) " & _
                            "  values (?,?,?)"
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                cExecute.sqlParameter_Value("@p1", "NM", "" & empaddpersonid & "")
                cExecute.sqlParameter_Value("@p2", "NM", "" & id & "")
                ' A newly assigned pattern is stored with Tmp_status 0.
                cExecute.sqlParameter_Value("@p3", "B", 0)
                cExecute.ExecuteNonQuery()
            End If
        Next
        ' Shown after the loop whether or not any row needed saving.
        App.msgBoxNew.msgSaveComplete()
    End Sub

    ''' <summary>
    ''' Moves the selected candidate into the assignment list: builds a new grid2 row from GridEX1
    ''' cells 0, 4 and 6, storing blanks as DBNull.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        Dim dr As System.Data.DataRow
        Dim dt As DataTable

        If GridEX1.RowCount = 0 Then
            Exit Sub
        End If
        dt = GridEX1.DataSource

        Try
            dt_temp = Trim(GridEX1.GetValue(0) & "")
            dt_temp1 = Trim(GridEX1.GetValue(4) & "")
            dt_temp4 = Trim(GridEX1.GetValue(6) & "")
        Catch ex As Exception
        End Try
        dr = ds.Tables("grid2").NewRow()
        If dt_temp4 = "" Then
            dr("Patern_ID") = DBNull.Value
        Else
            ' Cell 6 becomes Patern_ID; a cell reading "12" assigns pattern 12 when updatedata
            ' inserts the Added row.
            dr("Patern_ID") = dt_temp4
        End If
        If dt_temp1 = "" Then
            dr("Patern_N") = DBNull.Value
        Else
            dr("Patern_N") = dt_temp1
        End If
        If dt_temp = "" Then
            dr("Patern_Name") = DBNull.Value
        Else
            dr("Patern_Name") = dt_temp
        End If

        ds.Tables("grid2").Rows.Add(dr)
        ' Deletion is allowed only for this call, so the user cannot delete candidate rows from
        ' the grid directly.
        GridEX1.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
        GridEX1.Delete()
        GridEX1.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
        b1 = "f"

        GridEX2.Refetch()
    End Sub


    ''' <summary>
    ''' Copies every remaining candidate into grid2 as Added rows, then empties the candidate table.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If GridEX1.RowCount = 0 Then
            Exit Sub
        End If
        Dim dr As DataRow


        Dim i As Integer = GridEX1.RowCount

        Dim dt As DataTable = GridEX1.DataSource
        For Each a As DataRow In dt.Rows
            ' Skips Deleted rows because reading their fields would throw.
            If Not a.RowState = DataRowState.Deleted Then
                ' "Grid2" resolves to the "grid2" table, since DataTableCollection falls back to a
                ' case-insensitive match.
                dr = ds.Tables("Grid2").NewRow()
                dr("Patern_ID") = a("Patern_ID")
                dr("Patern_N") = a("Patern_N")
                dr("Patern_Name") = a("Patern_Name")

                ds.Tables("Grid2").Rows.Add(dr)

            End If
        Next
        GridEX1.Refetch()
        dt.Clear()

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        Dim a As Integer = GridEX2.RowCount
        ' Select() returns a snapshot array; deleting an Added row detaches it from Rows, which
        ' would break a loop over Rows itself.
        For Each a1 As DataRow In ds.Tables("grid2").Select()
            GridEX2.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
            If Not a1.RowState = DataRowState.Deleted Then
                ' Stops at the first row with Trainstatus true: rows before it are already marked
                ' Deleted, later rows are kept, and the candidate refresh below is skipped. With
                ' rows of status 0, 1, 0 only the first is removed.
                If Not IsDBNull(a1("Trainstatus")) AndAlso a1("Trainstatus") = True Then
                    If LangRe = "E" Then
                        MsgBox("Can not delete this course!!!", MsgBoxStyle.OkOnly)
                    Else
                        MsgBox("ไม่สามารถลบหลักสูตรนี้ได้!!!", MsgBoxStyle.OkOnly)
                    End If
                    Exit Sub

                End If
            End If
            a1.Delete()
            GridEX2.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False

        Next

        ' Rebuilds the exclusion list and reloads the active mode's candidates so the removed
        ' patterns can appear there again.
        If RadioButton4.Checked = True Then
            gridcount()
            gri1plan()
        ElseIf RadioButton5.Checked = True Then
            gridcount()
            gri1()
        ElseIf RadioButton6.Checked = True Then
            gridcount()
            griall()
        Else

        End If

    End Sub

    ''' <summary>
    ''' Deletes the current GridEX2 row only when its trainstatus is present and false.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        Dim ch1 As Boolean = Nothing
        Try

            If Not Microsoft.VisualBasic.Trim(GridEX2.GetValue("trainstatus") & "") = "" Then
                ch1 = True
                If GridEX2.GetValue("trainstatus") = False Then
                    ch1 = False
                End If
            Else
                ch1 = False
                ' A blank trainstatus leaves the whole method here, skipping the candidate refresh
                ' below.
                Exit Sub
            End If
            If ch1 = False Then
                GridEX2.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
                GridEX2.Delete()
                GridEX2.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.False
            Else
                If LangRe = "E" Then
                    MsgBox("Can not delete this course!!!", MsgBoxStyle.OkOnly)
                Else
                    MsgBox("ไม่สามารถลบหลักสูตรนี้ได้!!!", MsgBoxStyle.OkOnly)
                End If

            End If

        Catch ex As Exception
        End Try

        If RadioButton4.Checked = True Then
            gridcount()
            gri1plan()
        ElseIf RadioButton5.Checked = True Then
            gridcount()
            gri1()
        ElseIf RadioButton6.Checked = True Then
            gridcount()
            griall()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Repeats the SelectionChanged logic so a mouse click also syncs GridEX3 and the buttons.
    ''' </summary>
    Private Sub GridEX1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.Click
        If chkcaseplan = "Y" Then
            Dim id As Integer = Nothing

            id = CInt(GridEX1.GetValue("Column5"))

            GridEX3.Find(GridEX3.RootTable.Columns(2), Janus.Windows.GridEX.ConditionOperator.Equal, GridEX1.GetValue("Column5"), -1, 1)
        End If
        If chkall = "Y" Then

            If GridEX1.GetValue(5) = True Then
                Button3.Enabled = False
                Button27.Enabled = False
                Button2.Enabled = True
                Button1.Enabled = False
            Else

                Button3.Enabled = True
                Button27.Enabled = True
                Button1.Enabled = True
                Button2.Enabled = False
            End If

        End If
    End Sub
End Class
