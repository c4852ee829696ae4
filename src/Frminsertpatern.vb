' Creates a new round of an existing training pattern and enrols one person in it. On load, the
' chosen pattern row is read into the shared DataSet ds, and lookup tables fill the combo boxes.
' The controls are then bound to TN_Patern__Course, and a fresh row is appended and made current,
' so the bindings edit the new row rather than the loaded one. countNNN supplies the new round's
' number and name, and sublinkold copies the remaining settings from the old row into the
' controls. Saving writes the table through daup, reads the highest Patern_ID and inserts a
' TN_TrainPerson row linking the person to it.
Imports System.Data.SqlClient
Public Class Frminsertpatern
    Inherits System.Windows.Forms.Form

    Private da_Navigation As New Mydata(adoConn)
    Private ds_Navigation As New DataSet
    Private dsGrid As New DataSet
    Private dna As New DataTable
    Private da As New Mydata(adoConn)
    Private danum As New Mydata(adoConn)
    Private dsubold As New Mydata(adoConn)
    Private daup As New Mydata(adoConn)
    Private dagrid4 As New Mydata(adoConn)
    Private dapatern As New Mydata(adoConn)
    Private dac As New Mydata(adoConn)
    Private datrainper As New Mydata(adoConn)
    Private dacoom As New Mydata(adoConn)
    Private dacoom1 As New Mydata(adoConn)
    Private dacoom2 As New Mydata(adoConn)
    Private dacombo As New Mydata(adoConn)
    Private ds_Find As New DataSet
    Private da_Find As New Mydata(adoConn)
    Private ChkCommand As String
    Private chk3, chkstrin As String
    ''' <summary>
    ''' Shared DataSet that holds the pattern rows plus every lookup and scratch table the form
    ''' reads, such as maxtnnn, MaxID, sold, TN_Course and the master tables.
    ''' </summary>
    Private ds As New DataSet
    Private dscmb As New DataSet
    Private ds1 As New DataSet
    Private dscombo As New DataSet
    Private chkpatern As Boolean
    Private chklimit As Boolean
    Private chkbottom As Boolean
    Private chksql As Boolean
    Private chkgrid5 As Boolean
    Private chkbottom1 As Boolean
    Private gog, ckEdit As Boolean
    Private chkZ, sql, sql1, sqlr, sql2, datamem1, datamem2, datamemcol0, datamencol01, cmbcombostr As String
    Private vallimit1, vallimit2, dt_temp1, dt_temp2, dt_temp As String
    Private Graidstr1, Graidstr2, GraidstrToTal, AGraidstr1, AGraidstr2, AGraidstrToTal, b1 As String
    Private ff2, paternid, cmbcombo, dt_temp3, chkAppno, PaternIDNow, cspat, personidsert, persondel, cku As Integer
    Private GetMasterData As New GetMasterData
    Private CkAED As String
    Private nnl As Integer

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' Binds controls to columns of the current TN_Patern__Course row, and relies on getpatern
    ''' having already created that table in ds.
    ''' </summary>
    Private Sub bindding()
        CheckBox6.DataBindings.Add("Checked", ds, "TN_Patern__Course.showweb")
        TextBox12.DataBindings.Add("text", ds, "TN_Patern__Course.Trainpasspoint") 'ผ่านการฝึกเท่าไหร่
        txtPatern_ID.DataBindings.Add("text", ds, "TN_Patern__Course.Patern_ID") 'Patern_ID
        TextBox1.DataBindings.Add("text", ds, "TN_Patern__Course.Patern_Point") 'คะแนน
        TextBox3.DataBindings.Add("text", ds, "TN_Patern__Course.Patern_Hour") 'ชั่วโมง
        TextBox4.DataBindings.Add("Text", ds, "TN_Patern__Course.Patern_Name") 'หัวข้อ
        TextBox7.DataBindings.Add("Text", ds, "TN_Patern__Course.Patern_N") 'ครั้งที่
        MccCourse.DataBindings.Add("value", ds, "TN_Patern__Course.Course_ID") 'หลักสูตร
        TextBox6.DataBindings.Add("Text", ds, "TN_Patern__Course.Patern_Budget") 'เป็นจำนวนเงิน
        CalendarCombo3.DataBindings.Add("bindablevalue", ds, "TN_Patern__Course.Patern_Datealarm") 'เตือน
        CalendarCombo1.DataBindings.Add("bindablevalue", ds, "TN_Patern__Course.Patern_Date") 'ตั้งแต่เดือน
        CalendarCombo2.DataBindings.Add("bindablevalue", ds, "TN_Patern__Course.Patern_End") 'ถึงเดือน
        MultiColumnCombo2.DataBindings.Add("value", ds, "TN_Patern__Course.Group_ID") 'ชื่อหมวด
        Mcctype1.DataBindings.Add("value", ds, "TN_Patern__Course.Type_CourseID")
        MccOrga.DataBindings.Add("value", ds, "TN_Patern__Course.Organize_ID")
        MccInstitue.DataBindings.Add("value", ds, "TN_Patern__Course.InstitueTrainID")
        Caltime.DataBindings.Add("bindablevalue", ds, "TN_Patern__Course.Patern_Time") 'ตั้งแต่เวลา
        Caltimeend.DataBindings.Add("bindablevalue", ds, "TN_Patern__Course.Patern_EndTime") 'ถึงเวลา
        MultiColumnCombo1.DataBindings.Add("value", ds, "TN_Patern__Course.TN_Type_PaternID") 'ชนิดการฝึก
        EmptyAsNull(Me)
    End Sub
    Private Sub countNNN()
        ' The next round number for the pattern name is the largest Patern_N among rows with that
        ' name plus one, so rounds 1, 2 and 3 give 4. Quotes in the name are doubled before it is
        ' placed in the literal.
        sql = "select max(Patern_N) from TN_Patern__Course where patern_Name = '" & Replace(emppaname, "'", "''") & "'"
        Dim a As Integer
        Try
            ' On the first call the table does not exist yet and Clear throws; the empty Catch
            ' lets the query below create it.
            ds.Tables("maxtnnn").Clear()
        Catch ex As Exception
        End Try
        danum.GetDataset(ds, sql, "maxtnnn")
        a = CInt(ds.Tables("maxtnnn").Rows(0).Item(0))
        a = a + 1
        TextBox7.Text = a
        TextBox4.Text = emppaname
    End Sub
    Private Sub getpatern()
        ' Loads the pattern chosen elsewhere (emppatern, limited to this company). This also
        ' creates the TN_Patern__Course table that Newrecord and the bindings use.
        sql = "select * from TN_Patern__Course where CompanyID = " & CompanyID & " and  patern_id =  " & Val(emppatern) & " "
        Try
            ds.Tables("TN_Patern__Course").Clear()
        Catch ex As Exception
        End Try
        daup.GetDataset(ds, sql, "TN_Patern__Course")
    End Sub
    Private Sub gettype_Patern()
        GetMasterData.GetTN_Type_PaternID(ds, da)
        MultiColumnCombo1.DataSource = ds.Tables("TN_Type_Patern")
    End Sub
    Private Sub updata()
        PullBound(BindingContext(ds, "TN_Patern__Course"))
        ' Pushes pending control values into the new row so they are included in the write.
        BindingContext(ds, "TN_Patern__Course").EndCurrentEdit()
        ' A False return from BeginTransactionUpdate is treated as success and committed. Any
        ' other result rolls back and skips CommitTransaction, which leaves the row's changes
        ' pending for Button2_Click to detect.
        If daup.BeginTransactionUpdate(ds, "TN_Patern__Course") = False Then
            daup.TransactionCommit()
        Else
            daup.TransactionRollback()
            Exit Sub
        End If
        CommitTransaction()
    End Sub
    Private Sub CommitTransaction()
        ' Commits on both the dapatern and daup adapters; by this point updata has already called
        ' daup.TransactionCommit once.
        dapatern.TransactionCommit()
        daup.TransactionCommit()
    End Sub
    Private Sub GetMaxID()
        ' The highest Patern_ID for the company is taken as the ID of the row just saved. For
        ' example, if the insert produced 57 and no other row is higher, PaternIDNow becomes 57.
        sql = "select Max(Patern_ID) from TN_Patern__Course where CompanyID = " & CompanyID & "  "
        Try
            ds.Tables("MaxID").Clear()
        Catch ex As Exception
        End Try
        da.GetDataset(ds, sql, "MaxID")
        PaternIDNow = CInt(ds.Tables("MaxID").Rows(0).Item(0))
    End Sub

    '---------------------------------------------------Combobox-------------------------------

    Private Sub getInstitue()
        GetMasterData.GetInstitue(ds, da)
        MccInstitue.DataSource = ds.Tables("TN_InstitueTrain")
    End Sub
    Private Sub gettypetrain()
        GetMasterData.GetTypetrain(ds, da)
        Mcctype1.DataSource = ds.Tables("TN_Type_Course")
    End Sub
    Private Sub getorganize()
        GetMasterData.GetOrganize(ds, da)
        MccOrga.DataSource = ds.Tables("TN_Organize")
    End Sub
    Private Sub getgroup()
        GetMasterData.GetGroupCourse(ds, da)
        MultiColumnCombo2.DataSource = ds.Tables("TN_GroupCourse")
    End Sub
    Private Sub Mcombo()
        ' Loads the five lookup tables into ds and attaches each one as a combo's DataSource.
        getorganize()
        getInstitue()
        gettypetrain()
        getgroup()
        gettype_Patern()
    End Sub

    '---------------------------------
    Private Sub Frminsertpatern_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters here. getpatern creates the table that bindding and Newrecord use, and
        ' Newrecord adds the row before countNNN and sublinkold write into the bound controls.
        ' getcourse runs last, so the course list follows the group just copied from the old row.
        getpatern()
        ' When English is selected, App.SetCtrl is applied to the form and its two group boxes;
        ' otherwise nothing changes.
        If LangRe = "E" Then
            App.SetCtrl(Me, Me.GroupBox1, Me.GroupBox2)
        Else
        End If
        Mcombo()
        bindding()
        Newrecord()
        countNNN()
        sublinkold()
        getcourse()
    End Sub
    Private Sub Newrecord()
        Dim drNew As DataRow
        drNew = ds.Tables("TN_Patern__Course").NewRow
        ' The new row gets False in each flag column and the current CompanyID; its other columns
        ' keep the table's defaults.
        drNew.Item("Trainstatus") = False
        drNew.Item("ftfy1") = False
        drNew.Item("ftfy2") = False
        drNew.Item("showweb") = False
        drNew.Item("mixsee") = False
        drNew.Item("Chkretrain") = False
        drNew.Item("CompanyID") = CompanyID
        ds.Tables("TN_Patern__Course").Rows.Add(drNew)
        ' Moving the binding position to the last row makes the bound controls show and edit the
        ' new row, while the loaded original row stays unchanged in the table.
        BindingContext(ds, "TN_Patern__Course").Position = ds.Tables("TN_Patern__Course").Rows.Count - 1
    End Sub
    Private Sub sublinkold()
        ' Reads only the settings carried over from the old pattern. If no row matches, the loop
        ' below does nothing and the controls keep the new row's values.
        sql = "select group_id ,course_id,Organize_ID,InstitueTrainID,TN_Type_PaternID,writeby,Checkby,Patern_Hour,Patern_descrition,Patern_Point,Trainpasspoint ,Patern_Reason,Patern_Budget,Patern_Time,Patern_EndTime,Type_CourseID from TN_Patern__Course where  patern_id = " & Val(emppatern) & " and companyid = " & CompanyID & " "
        Try
            ds.Tables("sold").Clear()
        Catch ex As Exception
        End Try
        dsubold.GetDataset(ds, sql, "sold")

        Dim drn As DataRow
        For Each drn In ds.Tables("sold").Rows
            MccOrga.Value = drn("Organize_ID")
            MccInstitue.Value = drn("InstitueTrainID")
            MultiColumnCombo1.Value = drn("TN_Type_PaternID")
            ' Appending an empty string turns a DBNull into text before it is trimmed.
            TextBox3.Text = Trim(drn("Patern_Hour") & "")
            Mcctype1.Value = drn("Type_CourseID")
            TextBox12.Text = Trim(drn("Trainpasspoint") & "")
            TextBox1.Text = Trim(drn("Patern_Point") & "")
            TextBox6.Text = Trim(drn("Patern_Budget") & "")
            Caltime.BindableValue = drn("Patern_Time")
            Caltimeend.BindableValue = drn("Patern_EndTime")
            MccCourse.Value = drn("course_id")
            MultiColumnCombo2.Value = drn("group_id")
            ' Dates are not copied from the old row: the start, end and alarm dates all begin at
            ' today.
            CalendarCombo1.BindableValue = Today
            CalendarCombo2.BindableValue = Today
            CalendarCombo3.BindableValue = Today
        Next
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        updata()
        ' A round that was not saved (updata rolled back) gets no enrolment.
        If ds.Tables("TN_Patern__Course").GetChanges() IsNot Nothing Then Exit Sub
        App.msgBoxNew.msgSaveComplete()
        GetMaxID()
        cExecute = New connExecute
        ' The positional ? markers are filled in order by the three sqlParameter_Value calls: the
        ' person, the new Patern_ID, and a Tmp_status of 0.
        cmdsqlStr = " insert into TN_TrainPerson ( PersonID,Patern_ID,Tmp_status)   values (?,?,?)"
        cExecute.sqlStr = cmdsqlStr
        cExecute.cmdConnection()
        cExecute.sqlParameter_Value("@p1", "NM", empaddpersonid & "")
        cExecute.sqlParameter_Value("@p2", "NM", PaternIDNow & "")
        cExecute.sqlParameter_Value("@p3", "B", 0)
        cExecute.ExecuteNonQuery()
        ' The form closes only after both the pattern save and the enrolment insert have run.
        Close()
    End Sub
    Private Sub getcourse()
        ' Val turns an empty group selection into 0, so the course list is then filtered on
        ' Group_ID '0'.
        sqlr = "select *  from TN_Course Where Group_ID = '" & Val(MultiColumnCombo2.Value) & "' "
        Try
            ds.Tables("TN_Course").Clear()
        Catch ex As Exception
        End Try
        dac.GetDataset(ds, sqlr, "TN_Course")
        ' The course combo's list is replaced each time this runs, so it shows only courses of the
        ' group selected at that moment.
        MccCourse.DataSource = ds.Tables("TN_Course")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub MultiColumnCombo2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
End Class
