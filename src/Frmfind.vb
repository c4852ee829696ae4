''' <summary>
''' Lets the user search training course records by one of thirteen selectable fields, then hands
''' the chosen results back to the form that opened it. On load, LoadSelect fills a small in-memory
''' table of field labels, in English or Thai, and binds it to the field picker. The picker's
''' numeric value then decides which input control is shown and which column bttFind_Click filters
''' on. A search builds a SQL string, fills the FindPerson table of the shared ds_Find through
''' da_Find, binds it to gexfind and resizes the form to show or hide the grid. Double-clicking the
''' grid passes the patern_id values to frm_Find.F_Search and closes the form.
''' </summary>
Public Class Frmfind

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Holds two tables for the form's lifetime: Select, the picker's label list that LoadSelect
    ''' adds once, and FindPerson, the search results that are refilled on every search.
    ''' </summary>
    Dim ds_Find As New DataSet
    ''' <summary>
    ''' Query helper shared by the search and by the double-click hand-off, so both work on the same
    ''' ds_Find.
    ''' </summary>
    Dim da_Find As New Mydata(adoConn, "")
    ''' <summary>
    ''' Declared without a type, so F_Search is resolved at run time; the opener must assign it
    ''' before a row is double-clicked, or that call fails.
    ''' </summary>
    Public frm_Find
    ''' <summary>
    ''' Stays False from LoadSelect until the user first clicks the picker, so value changes caused
    ''' by binding and by setting Text during load leave the input controls as they are.
    ''' </summary>
    Dim loadmccselect As Boolean
    ''' <summary>
    ''' Builds the picker list: each label becomes a row whose ID is assigned by auto-increment from
    ''' 1, so "Course code" gets 1 and "Training time" gets 13, the numbers that bttFind_Click and
    ''' mccSelect_ValueChanged switch on. It must run only once per form, since a second call would
    ''' add another table named Select, which DataTableCollection rejects.
    ''' </summary>
    Public Sub LoadSelect()
        loadmccselect = False
        ' Preloads the date picker so that a date search run without changing it uses today.
        CalendarCombo1.Value = Today
        If LangRe = "E" Then
            Dim ColName() As String = {"Course code", "Course name", "Course no.", "Pass training", _
                "Not training", "using web training", "using web training all company", "Training location ", _
                "Training unit ", "Training of type", "Training of type(1)", "Training date", "Training time"}
            Dim dt As DataTable
            Dim drNewRow As DataRow
            dt = New DataTable
            dt.TableName = "Select"

            dt.Columns.Add(New DataColumn("ID", GetType(Integer)))
            dt.Columns.Add(New DataColumn("ColName", GetType(String)))
            dt.Columns(0).AutoIncrement = True
            dt.Columns(0).AutoIncrementStep = 1
            dt.Columns(0).AutoIncrementSeed = 1
            ds_Find.Tables.Add(dt)
            Dim i As Integer
            For i = 0 To ColName.Length - 1
                drNewRow = ds_Find.Tables("Select").NewRow
                drNewRow(1) = ColName(i)
                ds_Find.Tables("Select").Rows.Add(drNewRow)
            Next
            mccSelect.SetDataBinding(ds_Find, "Select")
            ' Shows the course-name label, the row with ID 2, as the initial choice.
            mccSelect.Text = "Course name"
        Else
            ' Thai labels in the same order as the English list, so each position maps to the same
            ' ID and field.
            Dim ColName() As String = {"รหัสหลักสูตร", "ชื่อหลักสูตรที่อบรม", "ครั้งที่อบรม", "ที่จัดอบรมไปแล้ว", _
        "ยังไม่จัดอบรม", "ที่มองเห็นในเว็ป", "เห็นทุกบริษัทบนเว็ป", "สถานที่อบรม", "หน่วยงานที่อบรม", "ชนิดการฝึก", _
                     "ประเภทการอบรม", "วันที่เริ่มอบรม", "เวลาที่อบรม"}
            Dim dt As DataTable
            Dim drNewRow As DataRow
            dt = New DataTable
            dt.TableName = "Select"

            dt.Columns.Add(New DataColumn("ID", GetType(Integer)))
            dt.Columns.Add(New DataColumn("ColName", GetType(String)))
            dt.Columns(0).AutoIncrement = True
            dt.Columns(0).AutoIncrementStep = 1
            dt.Columns(0).AutoIncrementSeed = 1
            ds_Find.Tables.Add(dt)
            Dim i As Integer
            For i = 0 To ColName.Length - 1
                drNewRow = ds_Find.Tables("Select").NewRow
                drNewRow(1) = ColName(i)
                ds_Find.Tables("Select").Rows.Add(drNewRow)
            Next
            mccSelect.SetDataBinding(ds_Find, "Select")
            mccSelect.Text = "ชื่อหลักสูตรที่อบรม"
        End If

    End Sub

    ''' <summary>
    ''' Reads the picked field ID and points grid column 4 at that field before building the query.
    ''' IDs 1 to 11 use a text Like condition built after the Select Case. IDs 12 and 13 build and
    ''' run their own equality query and return early.
    ''' </summary>
    Private Sub bttFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttFind.Click
        ' On the first search FindPerson does not exist yet, so Tables returns Nothing and Clear
        ' throws; the empty Catch lets the search go on.
        Try
            ds_Find.Tables("FindPerson").Clear()
            Reset()
        Catch ex As Exception

        End Try


        Dim sflid, tCOndit, sqlField, tCOndit1 As String
        ' Column 4 of the grid shows the extra field the search selects, captioned with the picked
        ' label.
        gexfind.RootTable.Columns(4).Caption = mccSelect.Text

        Select Case mccSelect.Value
            Case 2
                sflid = "TN_Patern__Course.Patern_Name  "
                gexfind.RootTable.Columns(4).DataMember = "Patern_Name"
                txtFind.Visible = True : CalendarCombo1.Visible = False : Caltime.Visible = False
            Case 3
                txtFind.Visible = True : CalendarCombo1.Visible = False : Caltime.Visible = False
                sflid = "TN_Patern__Course.Patern_N "
                gexfind.RootTable.Columns(4).DataMember = "Patern_N"
            Case 1
                txtFind.Visible = True : CalendarCombo1.Visible = False : Caltime.Visible = False
                sflid = "TN_Patern__Course.Patern_Code"
                gexfind.RootTable.Columns(4).DataMember = "Patern_Code"
            Case 6
                txtFind.Visible = True : CalendarCombo1.Visible = False : Caltime.Visible = False
                sflid = "TN_Patern__Course.showweb "
                gexfind.RootTable.Columns(4).DataMember = "showweb"
            Case 4
                txtFind.Visible = True : CalendarCombo1.Visible = False : Caltime.Visible = False
                sflid = "TN_Patern__Course.Trainstatus"
                gexfind.RootTable.Columns(4).DataMember = "Trainstatus"
            Case 5
                txtFind.Visible = True : CalendarCombo1.Visible = False : Caltime.Visible = False
                sflid = "TN_Patern__Course.Stastusposi"
                gexfind.RootTable.Columns(4).DataMember = "Stastusposi"
            Case 7
                txtFind.Visible = True : CalendarCombo1.Visible = False : Caltime.Visible = False
                sflid = "TN_Patern__Course.mixsee"
                gexfind.RootTable.Columns(4).DataMember = "mixsee"
            Case 8
                txtFind.Visible = True : CalendarCombo1.Visible = False : Caltime.Visible = False
                sflid = "TN_InstitueTrain.InstitueTrainNameT"
                gexfind.RootTable.Columns(4).DataMember = "InstitueTrainNameT"
            Case 9
                txtFind.Visible = True : CalendarCombo1.Visible = False : Caltime.Visible = False
                sflid = "TN_Organize.Organize_NameT"
                gexfind.RootTable.Columns(4).DataMember = "Organize_NameT"
            Case 10
                txtFind.Visible = True : CalendarCombo1.Visible = False : Caltime.Visible = False
                sflid = "TN_Type_Patern.TN_Type_PaternName"
                gexfind.RootTable.Columns(4).DataMember = "TN_Type_PaternName"
            Case 11
                txtFind.Visible = True : CalendarCombo1.Visible = False : Caltime.Visible = False
                sflid = "TN_Type_Course.Type_CourseNameT"
                gexfind.RootTable.Columns(4).DataMember = "Type_CourseNameT"
            Case 12
                txtFind.Visible = False : CalendarCombo1.Visible = True : Caltime.Visible = False
                sflid = "TN_Patern__Course.Patern_Date"
                gexfind.RootTable.Columns(4).DataMember = "Patern_Date"
                ' tCOndit keeps the bare column name for the select list, taken before sflid gets
                ' its comparison appended.
                tCOndit = sflid
                If rdoCase.Checked = False Then
                    ' Format "s" yields yyyy-MM-ddTHH:mm:ss with a midnight time, since .Date
                    ' drops the time part; both radio states give the same equality test.
                    sflid = sflid + " =  '" + CalendarCombo1.Value.Date.ToString("s") + "'"
                Else
                    sflid = sflid + " =  '" + CalendarCombo1.Value.Date.ToString("s") + "'"
                End If
                tCOndit1 = "  FROM  TN_Patern__Course,TN_InstitueTrain,TN_Organize,TN_Type_Patern,TN_Type_Course"
                ' Filters by the year in Chkpaty1 when it is set, otherwise only rows with
                ' trainstatus 0 are kept; the five tables are joined by the equalities in the
                ' Where clause.
                sqlStr = "SELECT distinct TN_Patern__Course.patern_id,TN_Patern__Course.Patern_Name,TN_Patern__Course.Patern_N,TN_Patern__Course.Patern_Code," & tCOndit & tCOndit1 & "  Where " & If(Chkpaty1 = "", "TN_Patern__Course.trainstatus = 0", "DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" + Chkpaty1 + "'") & "  and  TN_Patern__Course.CompanyID = " & CompanyID & "  and TN_Patern__Course.InstitueTrainID =  TN_InstitueTrain.InstitueTrainID and TN_Organize.Organize_ID = TN_Patern__Course.Organize_ID And TN_Type_Patern.TN_Type_PaternID = TN_Patern__Course.TN_Type_PaternID and TN_Patern__Course.Type_CourseID = TN_Type_Course.Type_CourseID and " & sflid
                da_Find.GetDataset(ds_Find, sqlStr, "FindPerson")
                gexfind.SetDataBinding(ds_Find, "FindPerson")
                If ds_Find.Tables("FindPerson").Rows.Count > 0 Then
                    Me.Height = 400
                    Me.Text = "ค้นหา พบข้อมูล " & ds_Find.Tables("FindPerson").Rows.Count
                Else
                    Me.Height = 130
                    MessageBox.Show("ไม่พบข้อมูล", "ข้อความ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Text = "ค้นหา"
                End If
                Exit Sub
            Case 13
                txtFind.Visible = False : CalendarCombo1.Visible = False : Caltime.Visible = True
                ' With tCOndit a single space, the select list ends after Patern_Code, so the time
                ' search returns only the four fixed columns.
                sflid = " "
                tCOndit = sflid
                If rdoCase.Checked = False Then
                    ' TimeSpan.ToString gives hh:mm:ss, so 9:05 becomes 09:05:00, matching style
                    ' 108 of convert. A value with fractional seconds would add extra digits and
                    ' match nothing.
                    sflid = sflid + " convert(varchar(8),Patern_Time,108) = '" + Caltime.Value.TimeOfDay.ToString + "'"
                Else
                    sflid = sflid + " convert(varchar(8),Patern_Time,108) =  '" + Caltime.Value.TimeOfDay.ToString + "'"
                End If
                tCOndit1 = "  FROM  TN_Patern__Course,TN_InstitueTrain,TN_Organize,TN_Type_Patern,TN_Type_Course"
                sqlStr = "SELECT distinct TN_Patern__Course.patern_id,TN_Patern__Course.Patern_Name,TN_Patern__Course.Patern_N,TN_Patern__Course.Patern_Code" & tCOndit & tCOndit1 & "  Where " & If(Chkpaty1 = "", "TN_Patern__Course.trainstatus = 0", "DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" + Chkpaty1 + "'") & "  and  TN_Patern__Course.CompanyID = " & CompanyID & "  and TN_Patern__Course.InstitueTrainID =  TN_InstitueTrain.InstitueTrainID and TN_Organize.Organize_ID = TN_Patern__Course.Organize_ID And TN_Type_Patern.TN_Type_PaternID = TN_Patern__Course.TN_Type_PaternID and TN_Patern__Course.Type_CourseID = TN_Type_Course.Type_CourseID and " & sflid
                da_Find.GetDataset(ds_Find, sqlStr, "FindPerson")
                gexfind.SetDataBinding(ds_Find, "FindPerson")
                If ds_Find.Tables("FindPerson").Rows.Count > 0 Then
                    Me.Height = 400
                    Me.Text = "ค้นหา พบข้อมูล " & ds_Find.Tables("FindPerson").Rows.Count
                Else
                    Me.Height = 130
                    MessageBox.Show("ไม่พบข้อมูล", "ข้อความ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Text = "ค้นหา"
                End If
                Exit Sub
        End Select
        ' For IDs 1 to 11, tCOndit becomes the extra select column and sflid becomes its Like
        ' filter.
        tCOndit = sflid
        If rdoCase.Checked = False Then
            ' With rdoCase unchecked this is a prefix match: typing O'Ne gives Like 'O''Ne%', with
            ' the quote doubled so it stays inside the literal. With rdoCase checked the text must
            ' match whole, though any % or _ the user types still acts as a wildcard.
            sflid += " Like '" & Replace(Trim(txtFind.Text), "'", "''") + "%'    "
        Else
            sflid += " Like  '" & Replace(Trim(txtFind.Text), "'", "''") + "'"
        End If
        ' Same year-or-trainstatus choice as the date and time cases, here written as two separate
        ' query strings.
        If Chkpaty1 = "" Then
            tCOndit1 = "  FROM  TN_Patern__Course,TN_InstitueTrain,TN_Organize,TN_Type_Patern,TN_Type_Course"
            sqlStr = "SELECT distinct TN_Patern__Course.patern_id,TN_Patern__Course.Patern_Name,TN_Patern__Course.Patern_N,TN_Patern__Course.Patern_Code," & tCOndit & tCOndit1 & "  Where   TN_Patern__Course.CompanyID = " & CompanyID & " and TN_Patern__Course.Trainstatus = 0  and TN_Patern__Course.InstitueTrainID =  TN_InstitueTrain.InstitueTrainID and TN_Organize.Organize_ID = TN_Patern__Course.Organize_ID And TN_Type_Patern.TN_Type_PaternID = TN_Patern__Course.TN_Type_PaternID and TN_Patern__Course.Type_CourseID = TN_Type_Course.Type_CourseID and " & sflid
        Else
            tCOndit1 = "  FROM  TN_Patern__Course,TN_InstitueTrain,TN_Organize,TN_Type_Patern,TN_Type_Course"
            sqlStr = "SELECT distinct TN_Patern__Course.patern_id,TN_Patern__Course.Patern_Name,TN_Patern__Course.Patern_N,TN_Patern__Course.Patern_Code," & tCOndit & tCOndit1 & "  Where DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" + Chkpaty1 + "'  and  TN_Patern__Course.CompanyID = " & CompanyID & "  and TN_Patern__Course.InstitueTrainID =  TN_InstitueTrain.InstitueTrainID and TN_Organize.Organize_ID = TN_Patern__Course.Organize_ID And TN_Type_Patern.TN_Type_PaternID = TN_Patern__Course.TN_Type_PaternID and TN_Patern__Course.Type_CourseID = TN_Type_Course.Type_CourseID and " & sflid
        End If
        ' For the course-name field in prefix mode, the query is replaced by a contains match
        ' (first becomes Like'%first%') against TN_Patern__Course alone, without the joins.
        If Not rdoCase.Checked Then
            Select Case mccSelect.Value
                Case 2
                    If Chkpaty1 = "" Then
                        sflid = "TN_Patern__Course.Patern_Name "
                        sflid += " Like'%" & Replace(Trim(txtFind.Text), "'", "''") + "%'   "
                        sqlStr = "SELECT distinct TN_Patern__Course.patern_id,TN_Patern__Course.Patern_Name,TN_Patern__Course.Patern_N,TN_Patern__Course.Patern_Code," & tCOndit & "FROM  TN_Patern__Course   Where  TN_Patern__Course.trainstatus  = 0 and  TN_Patern__Course.CompanyID = " & CompanyID & " and " & sflid
                    Else
                        sflid = "TN_Patern__Course.Patern_Name "
                        sflid += " Like'%" & Replace(Trim(txtFind.Text), "'", "''") + "%'   "
                        sqlStr = "SELECT distinct TN_Patern__Course.patern_id,TN_Patern__Course.Patern_Name,TN_Patern__Course.Patern_N,TN_Patern__Course.Patern_Code," & tCOndit & "FROM  TN_Patern__Course   Where DATEPART ( year  , TN_Patern__Course.Patern_Date  ) = '" + Chkpaty1 + "' and  TN_Patern__Course.CompanyID = " & CompanyID & " and " & sflid
                    End If
            End Select
        End If
        ' Fills FindPerson anew, since it was cleared at the start, and rebinds the grid.
        da_Find.GetDataset(ds_Find, sqlStr, "FindPerson")
        gexfind.SetDataBinding(ds_Find, "FindPerson")
        ' Height 400 shows the grid with the hit count in the title; height 130 collapses the form
        ' to the search bar, and a not-found message box appears.
        If ds_Find.Tables("FindPerson").Rows.Count > 0 Then
            Me.Height = 400
            Me.Text = "ค้นหา พบข้อมูล " & ds_Find.Tables("FindPerson").Rows.Count
        Else
            Me.Height = 130
            MessageBox.Show("ไม่พบข้อมูล", "ข้อความ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Text = "ค้นหา"
        End If
        ' Clears tSeach after every search that reaches this point; the date and time cases return
        ' before it.
        tSeach = ""
    End Sub

    ''' <summary>
    ''' Both branches send the patern_id values that DS_GetColum reads from FindPerson to
    ''' frm_Find.F_Search and then close the form. When kk is not "fi", the value in grid column 5
    ''' of the current row is first stored in Chkforsearmutinum and wrapped into an IN-list query
    ''' kept in Chkforsearmuti.
    ''' </summary>
    Private Sub gexfind_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gexfind.DoubleClick
        If kk = "fi" Then
            frm_Find.F_Search(da_Find.DS_GetColum(Me, ds_Find, "patern_id", "FindPerson"))
            Me.Close()
        Else
            Chkforsearmutinum = gexfind.GetValue(5)
            Chkforsearmuti = " select * from TN_Patern__Course where CompanyID = " & CompanyID & " and patern_id in  (" & Chkforsearmutinum & ")"

            frm_Find.F_Search(da_Find.DS_GetColum(Me, ds_Find, "patern_id", "FindPerson"))
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' LoadSelect runs first so the picker is bound before any captions change; in English mode the
    ''' designer texts and grid captions 1 to 3 are replaced.
    ''' </summary>
    Private Sub Frmfind_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadSelect()
        If LangRe = "E" Then
            Me.Text = "Search"
            bttFind.Text = "Search"
            Label1.Text = "What is find?"
            rdoCase.Text = "Direct"
            RadioButton2.Text = "Indirect"
            gexfind.RootTable.Columns(1).Caption = "Course code"
            gexfind.RootTable.Columns(2).Caption = "Course name"
            gexfind.RootTable.Columns(3).Caption = "Course No."
        End If
    End Sub

    ''' <summary>
    ''' Shows the date picker for ID 12, the time picker for ID 13 and the text box for any other
    ''' ID, matching what bttFind_Click sets during a search.
    ''' </summary>
    Private Sub mccSelect_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mccSelect.ValueChanged
        If loadmccselect = True Then

            Select Case mccSelect.Value
                Case 12
                    txtFind.Visible = False : CalendarCombo1.Visible = True : Caltime.Visible = False
                Case 13
                    txtFind.Visible = False : CalendarCombo1.Visible = False : Caltime.Visible = True
                Case Else
                    txtFind.Visible = True : CalendarCombo1.Visible = False : Caltime.Visible = False
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The first click arms mccSelect_ValueChanged, and it stays armed for the rest of the form's
    ''' life.
    ''' </summary>
    Private Sub mccSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mccSelect.Click
        loadmccselect = True
    End Sub

End Class
