''' <summary>
''' Training schedule of the year (กำหนดตารางการฝึกอบรมประจำปี): this company's course runs of the year
''' chosen in Frmyyydet (Chkpaty1), each run's fields (TN_Patern__Course), its lecturers
''' (TN_Patern_Professor), participants (TN_TrainPerson), grade bands (TN_PercentGrade, copied to other
''' runs through Frmsetgrade) and evaluators (TN_PerSontest, whose evaluated staff Frmpersontest picks).
''' </summary>
Public Class FrmPlanndet
    Dim ds As New DataSet
    Dim da As New Mydata(adoConn, "")
    Dim daup As New Mydata(adoConn, "")
    Dim dagrade As New Mydata(adoConn, "")
    Dim GetMasterData As New GetMasterData

    Private Sub FrmPlanndet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Mcombo()
        getpatern()
        bindding()
        GridEX1.SetDataBinding(ds, "TN_Patern__Course")
        getdetail()
        Label1.Text = "ปี " & Chkpaty1
        If LangRe = "E" Then
            Label1.Text = "Year " & Chkpaty1
            App.SetCtrl(Me, GroupBox1, TabPage1, GroupBox2, GroupBox9, GroupBox18, XpGradientPanel3, TabPage2, TabPage3, TabPage6, GroupBox10, TabPage4, TabPage5)
        End If
    End Sub

    '---------------------------------------------------Combobox-------------------------------
    Private Sub Mcombo()
        GetMasterData.GetGroupCourse(ds, da)
        MultiColumnCombo2.DataSource = ds.Tables("TN_GroupCourse")
        GetMasterData.GetCourse(ds, da)
        MccCourse.DataSource = ds.Tables("TN_Course")
        GetMasterData.GetOrganize(ds, da)
        MccOrga.DataSource = ds.Tables("TN_Organize")
        GetMasterData.GetInstitue(ds, da)
        MccInstitue.DataSource = ds.Tables("TN_InstitueTrain")
        GetMasterData.GetTypetrain(ds, da)
        Mcctype1.DataSource = ds.Tables("TN_Type_Course")
        GetMasterData.GetTN_Type_PaternID(ds, da)
        MultiColumnCombo1.DataSource = ds.Tables("TN_Type_Patern")
        GetMasterData.GetProfessor(ds, da)
        MultiColumnCombo3.DataSource = ds.Tables("TN_Professor")
        GetMasterData.GetTN_Tmppass(ds, da)
        GetMasterData.Gettypetest(ds, da)
        MultiColumnCombo5.DataSource = ds.Tables("typetest")
        sql = "select PersonID, PersonCode, FnameT, LnameT from PNT_Person where CompanyID = " & CompanyID & " and ResignStatus = 1 order by PersonCode"
        da.GetDataset(ds, sql, "Staff")
        MultiColumnCombo4.DataSource = ds.Tables("Staff")
    End Sub

    '---------------------------------------------------The runs of the year--------------------
    Private Sub getpatern()
        sql = "select * from TN_Patern__Course where CompanyID = " & CompanyID & " and year(Patern_Date) = " & Val(Chkpaty1)
        If CheckBox3.Checked Then
            sql = sql & " and Trainstatus = 0"
        End If
        sql = sql & " order by Patern_Date, Patern_ID"
        Try
            ds.Tables("TN_Patern__Course").Clear()
        Catch ex As Exception
        End Try
        daup.GetDataset(ds, sql, "TN_Patern__Course")
    End Sub

    Private Sub bindding()
        ' Each property can be bound only once, so this runs once per form instance.
        MultiColumnCombo2.DataBindings.Add("value", ds, "TN_Patern__Course.Group_ID")
        MccCourse.DataBindings.Add("value", ds, "TN_Patern__Course.Course_ID")
        TextBox7.DataBindings.Add("Text", ds, "TN_Patern__Course.Patern_N")
        TextBox4.DataBindings.Add("Text", ds, "TN_Patern__Course.Patern_Name")
        CalendarCombo1.DataBindings.Add("bindablevalue", ds, "TN_Patern__Course.Patern_Date")
        CalendarCombo2.DataBindings.Add("bindablevalue", ds, "TN_Patern__Course.Patern_End")
        Caltime.DataBindings.Add("bindablevalue", ds, "TN_Patern__Course.Patern_Time")
        Caltimeend.DataBindings.Add("bindablevalue", ds, "TN_Patern__Course.Patern_EndTime")
        TextBox3.DataBindings.Add("text", ds, "TN_Patern__Course.Patern_Hour")
        MccOrga.DataBindings.Add("value", ds, "TN_Patern__Course.Organize_ID")
        MccInstitue.DataBindings.Add("value", ds, "TN_Patern__Course.InstitueTrainID")
        Mcctype1.DataBindings.Add("value", ds, "TN_Patern__Course.Type_CourseID")
        MultiColumnCombo1.DataBindings.Add("value", ds, "TN_Patern__Course.TN_Type_PaternID")
        TextBox6.DataBindings.Add("Text", ds, "TN_Patern__Course.Patern_Budget")
        TextBox1.DataBindings.Add("text", ds, "TN_Patern__Course.Patern_Point")
        CalendarCombo3.DataBindings.Add("bindablevalue", ds, "TN_Patern__Course.Patern_Datealarm")
        CheckBox1.DataBindings.Add("Checked", ds, "TN_Patern__Course.Trainstatus")
        CheckBox6.DataBindings.Add("Checked", ds, "TN_Patern__Course.showweb")
        CheckBox7.DataBindings.Add("Checked", ds, "TN_Patern__Course.mixsee")
        TextBox12.DataBindings.Add("text", ds, "TN_Patern__Course.Trainpasspoint")
        TextBox17.DataBindings.Add("text", ds, "TN_Patern__Course.reday")
        CalendarCombo5.DataBindings.Add("bindablevalue", ds, "TN_Patern__Course.redate")
        CheckBox8.DataBindings.Add("Checked", ds, "TN_Patern__Course.Chkretrain")
        TextBox5.DataBindings.Add("Text", ds, "TN_Patern__Course.Patern_descrition")
        TextBox10.DataBindings.Add("Text", ds, "TN_Patern__Course.Patern_Reason")
        EmptyAsNull(Me)
    End Sub

    Private Function getcol(ByVal col As String) As String
        Return da.DS_GetColum(Me, ds, col, "TN_Patern__Course")
    End Function

    ''' <summary>Lecturers, participants, grade bands and evaluators belong to a saved run.</summary>
    Private Function chkpatern() As Boolean
        If Val(getcol("Patern_ID")) = 0 Then
            If LangRe = "E" Then
                MsgBox("Please save the course first!!!", MsgBoxStyle.Exclamation)
            Else
                MsgBox("กรุณาบันทึกหลักสูตรก่อน!!!", MsgBoxStyle.Exclamation)
            End If
            Return False
        End If
        Return True
    End Function

    Private Sub GridEX1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX1.SelectionChanged
        getdetail()
    End Sub

    Private Sub getdetail()
        If ds.Tables("TN_Patern__Course") Is Nothing Then Exit Sub
        getprofessor()
        gettrainperson()
        getcandidate()
        getgrade()
        gettest()
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        getpatern()
        getdetail()
    End Sub

    ' New run: the flags and the company are set here because no control on the form fills them.
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim drNew As DataRow = ds.Tables("TN_Patern__Course").NewRow
        drNew.Item("Trainstatus") = False
        drNew.Item("ftfy1") = False
        drNew.Item("ftfy2") = False
        drNew.Item("showweb") = False
        drNew.Item("mixsee") = False
        drNew.Item("Chkretrain") = False
        drNew.Item("CompanyID") = CompanyID
        ds.Tables("TN_Patern__Course").Rows.Add(drNew)
        BindingContext(ds, "TN_Patern__Course").Position = BindingContext(ds, "TN_Patern__Course").Count - 1
        TabControl1.SelectedTab = TabPage1
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If BindingContext(ds, "TN_Patern__Course").Count = 0 Then Exit Sub
        If Trim(MultiColumnCombo2.Value & "") = "" Then
            App.msgBoxNew.msgchkstatusdoc()
            Exit Sub
        ElseIf Trim(MccCourse.Value & "") = "" Then
            App.msgBoxNew.msgcourse()
            Exit Sub
        ElseIf Trim(TextBox4.Text) = "" Then
            App.msgBoxNew.msgchkpaternname()
            Exit Sub
        ElseIf CalendarCombo1.IsNullDate Then
            App.msgBoxNew.msgDateuu()
            Exit Sub
        ElseIf Caltime.IsNullDate Then
            App.msgBoxNew.msgtiteuu()
            Exit Sub
        ElseIf Trim(Mcctype1.Value & "") = "" Then
            App.msgBoxNew.msgtype()
            Exit Sub
        End If
        BindingContext(ds, "TN_Patern__Course").EndCurrentEdit()
        Dim dr As DataRow = CType(BindingContext(ds, "TN_Patern__Course").Current, DataRowView).Row
        ' The full score is 100 when none is given (Label20).
        If Trim(dr("Patern_Point") & "") = "" Then dr("Patern_Point") = 100
        If Trim(dr("Patern_N") & "") = "" Then dr("Patern_N") = countNNN(dr("Patern_Name") & "")
        Dim id As String = dr("Patern_ID") & ""
        If daup.BeginTransactionUpdate(ds, "TN_Patern__Course") = False Then
            daup.TransactionCommit()
        Else
            daup.TransactionRollback()
            App.msgBoxNew.msgSaveUnComplete()
            Exit Sub
        End If
        App.msgBoxNew.msgSaveComplete()
        If id = "" Then
            sql = "select Max(Patern_ID) from TN_Patern__Course where CompanyID = " & CompanyID
            id = da.GetDataTable(sql, "MaxID").Rows(0).Item(0) & ""
        End If
        getpatern()
        da.FindNavigation(Me, "Patern_ID", Val(id), ds, "TN_Patern__Course")
        getdetail()
    End Sub

    ''' <summary>The next run number of a course name: the highest Patern_N stored under it plus one.</summary>
    Private Function countNNN(ByVal name As String) As Integer
        cExecute = New connExecute
        cExecute.sqlStr = "select max(Patern_N) from TN_Patern__Course where Patern_Name = ?"
        cExecute.cmdConnection()
        cExecute.sqlParameter_Value("@p1", "NV", name)
        Return Val(cExecute.ExecuteScalar()) + 1
    End Function

    ' A run that has lecturers or participants is refused, as the master lists refuse data in use.
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If BindingContext(ds, "TN_Patern__Course").Count = 0 Then Exit Sub
        Dim id As Integer = Val(getcol("Patern_ID"))
        If id <> 0 Then
            If ds.Tables("Professor").Rows.Count > 0 Or ds.Tables("TrainPerson").Rows.Count > 0 Then
                App.msgBoxNew.msgDataUse()
                Exit Sub
            End If
            If App.msgBoxNew.msgChkDelete() = False Then Exit Sub
        End If
        BindingContext(ds, "TN_Patern__Course").RemoveAt(BindingContext(ds, "TN_Patern__Course").Position)
        If id <> 0 Then
            Try
                daup.Update(ds, "TN_Patern__Course")
            Catch ex As Exception
                App.msgBoxNew.msgSaveUnComplete()
            End Try
            getpatern()
        End If
        getdetail()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    '---------------------------------------------------Lecturers-------------------------------
    Private Sub getprofessor()
        sql = "select TN_Patern_Professor.Patern_Professor_ID, TN_Patern_Professor.Professor_ID, TN_Professor.Professor_Code, TN_Professor.Professor_NameT, TN_Professor.Professor_NameE " & _
              "from TN_Patern_Professor left outer join TN_Professor on TN_Patern_Professor.Professor_ID = TN_Professor.Professor_ID " & _
              "where TN_Patern_Professor.Patern_ID = " & Val(getcol("Patern_ID"))
        Try
            ds.Tables("Professor").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Professor")
        GridEX2.DataSource = ds.Tables("Professor")
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If Not chkpatern() Then Exit Sub
        If Trim(MultiColumnCombo3.Value & "") = "" Then Exit Sub
        If ds.Tables("Professor").Select("Professor_ID = " & Val(MultiColumnCombo3.Value)).Length > 0 Then
            If LangRe = "E" Then
                MsgBox("Have data", MsgBoxStyle.Exclamation)
            Else
                MsgBox("มีอยู่แล้ว", MsgBoxStyle.Exclamation)
            End If
            Exit Sub
        End If
        cExecute = New connExecute
        cExecute.sqlStr = "insert into TN_Patern_Professor (Patern_ID, Professor_ID) values (?,?)"
        cExecute.cmdConnection()
        cExecute.sqlParameter_Value("@p1", "NM", getcol("Patern_ID"))
        cExecute.sqlParameter_Value("@p2", "NM", MultiColumnCombo3.Value & "")
        cExecute.ExecuteNonQuery()
        getprofessor()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If GridEX2.RowCount = 0 Then Exit Sub
        cExecute = New connExecute
        cExecute.sqlStr = "delete from TN_Patern_Professor where Patern_Professor_ID = ?"
        cExecute.cmdConnection()
        cExecute.sqlParameter_Value("@p1", "NM", GridEX2.GetValue("Patern_Professor_ID") & "")
        cExecute.ExecuteNonQuery()
        getprofessor()
    End Sub

    '---------------------------------------------------Participants----------------------------
    Private Sub gettrainperson()
        sql = "select TN_TrainPerson.PersonID, PNT_Person.PersonCode, PNT_Person.FnameT, PNT_Person.LnameT, PNT_Person.FnameE, PNT_Person.LnameE " & _
              "from TN_TrainPerson inner join PNT_Person on TN_TrainPerson.PersonID = PNT_Person.PersonID " & _
              "where TN_TrainPerson.Patern_ID = " & Val(getcol("Patern_ID")) & " order by PNT_Person.PersonCode"
        Try
            ds.Tables("TrainPerson").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "TrainPerson")
        GridEX4.DataSource = ds.Tables("TrainPerson")
    End Sub

    ''' <summary>Active staff of the company not in this run, narrowed by the radio buttons.</summary>
    Private Sub getcandidate()
        Dim pid As Integer = Val(getcol("Patern_ID"))
        Dim course As Integer = Val(getcol("Course_ID"))
        sql = "select PersonID, PersonCode, FnameT, LnameT, FnameE, LnameE from PNT_Person where CompanyID = " & CompanyID & _
              " and ResignStatus = 1 and PersonID not in (select PersonID from TN_TrainPerson where Patern_ID = " & pid & ")"
        If RadioButton4.Checked Then
            sql = sql & " and PersonID in (select PersonID from TN_TrainPersonAllow where Course_ID = " & course & " and Year = " & Val(Chkpaty1) & ")"
        ElseIf RadioButton5.Checked Then
            sql = sql & " and PersonID not in (select TN_TrainPerson.PersonID from TN_TrainPerson inner join TN_Patern__Course on TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID where TN_Patern__Course.Course_ID = " & course & ")"
        ElseIf RadioButton8.Checked Then
            sql = sql & " and PersonID in (select PersonID from TN_TrainPerson where Patern_ID = (select max(Patern_ID) from TN_Patern__Course where Course_ID = " & course & " and CompanyID = " & CompanyID & " and Patern_ID < " & pid & "))"
        End If
        sql = sql & " order by PersonCode"
        Try
            ds.Tables("Person5").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Person5")
        GridEX5.DataSource = ds.Tables("Person5")
    End Sub

    Private Sub RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged, RadioButton4.CheckedChanged, RadioButton5.CheckedChanged, RadioButton8.CheckedChanged
        If CType(sender, RadioButton).Checked And ds.Tables("TN_Patern__Course") IsNot Nothing Then getcandidate()
    End Sub

    ''' <summary>
    ''' Puts one employee into the run's list (saved by Button16). Refused if already listed; asks
    ''' (msgChkaddpat) when he or she is in another run of the same course name.
    ''' </summary>
    Private Function addperson(ByVal PersonIDadd As Object) As Boolean
        Dim pid As Integer = Val(PersonIDadd & "")
        If ds.Tables("TrainPerson").Select("PersonID = " & pid).Length > 0 Then
            If LangRe = "E" Then
                MsgBox("Have data", MsgBoxStyle.Exclamation)
            Else
                MsgBox("มีอยู่แล้ว", MsgBoxStyle.Exclamation)
            End If
            Return False
        End If
        sql = "select TN_Patern__Course.Patern_Name, TN_Patern__Course.Patern_N from TN_TrainPerson inner join TN_Patern__Course on TN_TrainPerson.Patern_ID = TN_Patern__Course.Patern_ID " & _
              "where TN_TrainPerson.PersonID = " & pid & " and TN_Patern__Course.Patern_ID <> " & Val(getcol("Patern_ID"))
        Dim dt As DataTable = da.GetDataTable(sql, "chkppp")
        sqlnone = ""
        For Each r As DataRow In dt.Rows
            If Trim(r("Patern_Name") & "") = Trim(getcol("Patern_Name")) Then
                sqlnone = "    " & sqlnone & "       ชื่อหลักสูตร " & r("Patern_Name") & "  ครั้งที่  " & r("Patern_N") & ""
            End If
        Next
        If sqlnone <> "" Then
            If App.msgBoxNew.msgChkaddpat() = False Then Return False
        End If
        sql = "select PersonID, PersonCode, FnameT, LnameT, FnameE, LnameE from PNT_Person where PersonID = " & pid
        dt = da.GetDataTable(sql, "pp")
        If dt.Rows.Count = 0 Then Return False
        Dim dr As DataRow = ds.Tables("TrainPerson").NewRow
        For Each c As DataColumn In dt.Columns
            dr(c.ColumnName) = dt.Rows(0)(c.ColumnName)
        Next
        ds.Tables("TrainPerson").Rows.Add(dr)
        For Each r As DataRow In ds.Tables("Person5").Select("PersonID = " & pid)
            ds.Tables("Person5").Rows.Remove(r)
        Next
        Return True
    End Function

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        If GridEX5.RowCount = 0 Then Exit Sub
        If Not chkpatern() Then Exit Sub
        addperson(GridEX5.GetValue("PersonID"))
    End Sub

    ' Moves every listed employee without the checks of ">".
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        If GridEX5.RowCount = 0 Then Exit Sub
        If Not chkpatern() Then Exit Sub
        For Each r As DataRow In ds.Tables("Person5").Rows
            If ds.Tables("TrainPerson").Select("PersonID = " & r("PersonID")).Length = 0 Then
                ds.Tables("TrainPerson").Rows.Add(r.ItemArray)
            End If
        Next
        ds.Tables("Person5").Clear()
    End Sub

    ''' <summary>A run already held (Trainstatus) keeps its participants.</summary>
    Private Function chktrain() As Boolean
        If getcol("Trainstatus") = "True" Then
            App.msgBoxNew.msgDoNotDelete()
            Return False
        End If
        Return True
    End Function

    Private Sub removeperson(ByVal r As DataRow)
        ds.Tables("Person5").Rows.Add(r("PersonID"), r("PersonCode"), r("FnameT"), r("LnameT"), r("FnameE"), r("LnameE"))
        r.Delete()
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        If GridEX4.RowCount = 0 Then Exit Sub
        If Not chktrain() Then Exit Sub
        For Each r As DataRow In ds.Tables("TrainPerson").Select("PersonID = " & Val(GridEX4.GetValue("PersonID") & ""))
            removeperson(r)
        Next
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If GridEX4.RowCount = 0 Then Exit Sub
        If Not chktrain() Then Exit Sub
        For Each r As DataRow In ds.Tables("TrainPerson").Select()
            removeperson(r)
        Next
    End Sub

    ''' <summary>Removed rows become DELETEs and added rows INSERTs; unchanged rows are skipped.</summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If Not chkpatern() Then Exit Sub
        cExecute = New connExecute
        For Each dr As DataRow In ds.Tables("TrainPerson").Rows
            If dr.RowState = DataRowState.Deleted Then
                cExecute.sqlStr = "delete from TN_TrainPerson where Patern_ID = ? and PersonID = ?"
                cExecute.cmdConnection()
                cExecute.sqlParameter_Value("@p1", "NM", getcol("Patern_ID"))
                cExecute.sqlParameter_Value("@p2", "NM", dr("PersonID", DataRowVersion.Original) & "")
                cExecute.ExecuteNonQuery()
            ElseIf dr.RowState = DataRowState.Added Then
                cExecute.sqlStr = "insert into TN_TrainPerson (PersonID, Patern_ID, Tmp_status) values (?,?,?)"
                cExecute.cmdConnection()
                cExecute.sqlParameter_Value("@p1", "NM", dr("PersonID") & "")
                cExecute.sqlParameter_Value("@p2", "NM", getcol("Patern_ID"))
                cExecute.sqlParameter_Value("@p3", "B", 0)
                cExecute.ExecuteNonQuery()
            End If
        Next
        App.msgBoxNew.msgSaveComplete()
        gettrainperson()
        getcandidate()
    End Sub

    ' The employee picker lists this company's working staff and hands the one chosen to F_Search.
    Private Sub R_Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R_Button18.Click
        If Not chkpatern() Then Exit Sub
        SearchForm = "Person"
        If LangRe = "E" Then
            Dim f As New FrmSearch
            f.frm_Find = Me
            f.ShowDialog()
        Else
            Dim f As New FrmsearchT
            f.frm_Find = Me
            f.ShowDialog()
        End If
    End Sub

    Public Sub F_Search(ByVal ID As Object)
        addperson(ID)
    End Sub

    '---------------------------------------------------Grade bands-----------------------------
    Private Sub getgrade()
        sql = "select * from TN_PercentGrade where patern_id = " & Val(getcol("Patern_ID"))
        Try
            ds.Tables("percent").Clear()
        Catch ex As Exception
        End Try
        dagrade.GetDataset(ds, sql, "percent")
        GridEX3.DataSource = ds.Tables("percent")
        GridEX3.DropDowns("DropDown1").SetDataBinding(ds, "TN_Tmppass")
    End Sub

    Private Sub GridEX3_AddingRecord(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridEX3.AddingRecord
        If Not chkpatern() Then
            e.Cancel = True
            Exit Sub
        End If
        GridEX3.SetValue("patern_id", getcol("Patern_ID"))
    End Sub

    Private Sub GridEX3_RecordAdded(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX3.RecordAdded, GridEX3.RecordUpdated
        Try
            dagrade.Update(ds, "percent")
        Catch ex As Exception
            App.msgBoxNew.msgSaveUnComplete()
        End Try
        getgrade()
    End Sub

    ' Frmsetgrade copies this run's bands to the runs with the same full score.
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If Not chkpatern() Then Exit Sub
        percombbb = Val(getcol("Patern_ID"))
        gepogrid = Val(getcol("Patern_Point"))
        Dim f As New Frmsetgrade
        f.StartPosition = FormStartPosition.CenterScreen
        f.ShowDialog()
    End Sub

    '---------------------------------------------------Evaluators------------------------------
    Private Sub gettest()
        sql = "select TN_PerSontest.idperson, TN_PerSontest.personid, TN_PerSontest.idtype, PNT_Person.PersonCode, PNT_Person.FnameT, PNT_Person.LnameT, TN_Typeperson.typename " & _
              "from TN_PerSontest left outer join PNT_Person on TN_PerSontest.personid = PNT_Person.PersonID " & _
              "left outer join TN_Typeperson on TN_PerSontest.idtype = TN_Typeperson.idtype where TN_PerSontest.patern_id = " & Val(getcol("Patern_ID"))
        Try
            ds.Tables("Persontest").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "Persontest")
        GridEX6.DataSource = ds.Tables("Persontest")
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If Not chkpatern() Then Exit Sub
        If Trim(MultiColumnCombo4.Value & "") = "" Or Trim(MultiColumnCombo5.Value & "") = "" Then Exit Sub
        If ds.Tables("Persontest").Select("personid = " & Val(MultiColumnCombo4.Value) & " and idtype = " & Val(MultiColumnCombo5.Value)).Length > 0 Then
            If LangRe = "E" Then
                MsgBox("Have data", MsgBoxStyle.Exclamation)
            Else
                MsgBox("มีอยู่แล้ว", MsgBoxStyle.Exclamation)
            End If
            Exit Sub
        End If
        cExecute = New connExecute
        cExecute.sqlStr = "insert into TN_PerSontest (idtype, personid, patern_id) values (?,?,?)"
        cExecute.cmdConnection()
        cExecute.sqlParameter_Value("@p1", "NM", MultiColumnCombo5.Value & "")
        cExecute.sqlParameter_Value("@p2", "NM", MultiColumnCombo4.Value & "")
        cExecute.sqlParameter_Value("@p3", "NM", getcol("Patern_ID"))
        cExecute.ExecuteNonQuery()
        gettest()
    End Sub

    ' An evaluator who already has staff to evaluate (TN_LastPersonTest) is refused.
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If GridEX6.RowCount = 0 Then Exit Sub
        Dim idp As String = GridEX6.GetValue("idperson") & ""
        cExecute = New connExecute
        cExecute.sqlStr = "select count(*) from TN_LastPersonTest where idperson = ?"
        cExecute.cmdConnection()
        cExecute.sqlParameter_Value("@p1", "NM", idp)
        If Val(cExecute.ExecuteScalar()) > 0 Then
            App.msgBoxNew.msgDataUse()
            Exit Sub
        End If
        cExecute.sqlStr = "delete from TN_PerSontest where idperson = ?"
        cExecute.cmdConnection()
        cExecute.sqlParameter_Value("@p1", "NM", idp)
        cExecute.ExecuteNonQuery()
        gettest()
    End Sub

    ' Frmpersontest reads the run (NumPFID), the evaluator (NumSSFID), the course (NumTaxID) and
    ' the course name (MNA).
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        If GridEX6.RowCount = 0 Then Exit Sub
        NumPFID = Val(getcol("Patern_ID"))
        NumSSFID = Val(GridEX6.GetValue("idperson") & "")
        NumTaxID = Val(getcol("Course_ID"))
        MNA = getcol("Patern_Name")
        Dim f As New Frmpersontest
        f.StartPosition = FormStartPosition.CenterScreen
        f.ShowDialog()
    End Sub
End Class
