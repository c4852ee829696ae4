Imports System.Data.SqlClient
Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared

Partial Public Class frmLogin
    Inherits System.Windows.Forms.Form

#Region "Declare control"
    Private ds_conFig As DataSet
    Private da_conFig As Mydata

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtId_emp As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents mcc_Company As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
#End Region

    ''' <summary>
    ''' Applies a fixed series of schema changes to the connected database: renames, a view, new
    ''' tables and added columns. Each statement sits in its own Try with an empty Catch. A
    ''' statement that fails, for example because the table or column already exists, is skipped
    ''' silently and the next one still runs, so calling this again only repeats what fails. When
    ''' adoConn is 1 it only shows a message and returns without touching the database.
    ''' </summary>
    Friend Shared Sub UpdateSybase()
        ' The message is in English when LangRe is "E" and in Thai otherwise; Exit Sub follows in
        ' both cases.
        If adoConn = 1 Then
            If LangRe = "E" Then
                MsgBox("This database is SQL DATABSE then can not update data", MsgBoxStyle.Information, Application.ProductName)
            Else
                MsgBox("ฐานข้อมูลนี้เป็น SQL ไม่สามารถ Update ได้", MsgBoxStyle.Information, Application.ProductName)
            End If
            Exit Sub
        End If
        ' One connExecute is created and cmdConnection is called once here. Every block below
        ' reuses it in the same order: set sqlStr, call comandtext, then ExecuteNonQuery.
        cExecute = New connExecute
        cExecute.cmdConnection()
        Try
            ' Each block stores its SQL in the shared cmdsqlStr before handing it to
            ' cExecute.sqlStr.
            cmdsqlStr = "ALTER TABLE TN_Vt RENAME Vtname TO Vt_name;"
            cExecute.sqlStr = cmdsqlStr
            cExecute.comandtext()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            ' The view unions the six PNM_Cmb tables and adds the table's number times 100000 to
            ' each ID, so IDs from different tables land in separate ranges while each ID stays
            ' below 100000. Example: Cmb3ID 42 becomes 300042 and Cmb5ID 42 becomes 500042. UNION
            ' also drops rows that are exact duplicates.
            cmdsqlStr = "CREATE VIEW DataSet33 as /* view_column_name, ... */ select Cmb1ID+100000 as ID,Cmb1Code as Code,Cmb1NameT as name from  DBA.PNM_Cmb1 union " & _
" select Cmb2ID+200000 as ID,Cmb2Code as Code,Cmb2NameT as name from  DBA.PNM_Cmb2 union " & _
" select Cmb3ID+300000 as ID,Cmb3Code as Code,Cmb3NameT as name from  DBA.PNM_Cmb3 union " & _
" select Cmb4ID+400000 as ID,Cmb4Code as Code,Cmb4NameT as name from  DBA.PNM_Cmb4 union " & _
" select Cmb5ID+500000 as ID,Cmb5Code as Code,Cmb5NameT as name from  DBA.PNM_Cmb5 union " & _
" select Cmb6ID+600000 as ID,Cmb6Code as Code,Cmb6NameT as name from  DBA.PNM_Cmb6; "
            cExecute.sqlStr = cmdsqlStr
            cExecute.comandtext()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            ' The identity column ID is the clustered primary key, under the constraint name
            ' PK_Test1.
            cmdsqlStr = "create table TN_6Combo_couse (" & _
"Cm                   numeric(18)          null," & _
"IDCm                 numeric(18)          null," & _
"Course_id            numeric(18)          null," & _
"Cm_ID                numeric(18)          null," & _
"ID                   numeric(18)          identity," & _
"constraint PK_Test1 primary key clustered (ID)      );"

            cExecute.sqlStr = cmdsqlStr
            cExecute.comandtext()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try

            ' Adds a nullable Companyid column to the existing TN_Course table.
            cmdsqlStr = "alter table TN_Course add Companyid numeric(18) null;"

            cExecute.sqlStr = cmdsqlStr
            cExecute.comandtext()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            cmdsqlStr = "create table TN_Icom (" & _
"icom_id              numeric(18)          identity," & _
"icom                 varchar(50)          null," & _
"constraint PK_TN_Icom primary key clustered (icom_id) " & _
");"

            cExecute.sqlStr = cmdsqlStr
            cExecute.comandtext()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            cmdsqlStr = "create table TN_LastPersonTest (" & _
"id_last              numeric(18)          identity," & _
"idperson             numeric(18)          null," & _
"personid             numeric(18)          null," & _
"reasonlast           varchar(250)         null," & _
"laststa              bit                  null," & _
"patern_id            numeric(18)          null," & _
"levelper             numeric(18)          null," & _
"constraint PK_TN_LastPersonTest primary key clustered (id_last) " & _
");"

            cExecute.sqlStr = cmdsqlStr
            cExecute.comandtext()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            cmdsqlStr = "create table TN_Newapp (" & _
"newid                numeric(18)          identity," & _
"personid             numeric(18)          null," & _
"bang                 bit                  null," & _
"tamgroup             bit                  null," & _
"auto                 bit                  null," & _
"copyt                bit                  null," & _
"constraint PK_TN_Newapp primary key clustered (newid) " & _
");"

            cExecute.sqlStr = cmdsqlStr
            cExecute.comandtext()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            cmdsqlStr = "create table TN_Newbang (" & _
"Tnewid               numeric(18)          identity," & _
"patern_id            numeric(18)          null," & _
"course_id            numeric(18)          null," & _
"personid             numeric(18)          null," & _
"cT                   bit                  null," & _
"pT                   bit                  null," & _
"copyT                bit                  null," & _
"constraint PK_TN_Newbang primary key clustered (Tnewid) " & _
");"

            cExecute.sqlStr = cmdsqlStr
            cExecute.comandtext()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            ' The four ALTERs on TN_Patern__Course each add one column in their own block. A
            ' column that already exists fails only its own statement.
            cmdsqlStr = "alter table TN_Patern__Course add mixsee bit null default 0;"

            cExecute.sqlStr = cmdsqlStr
            cExecute.comandtext()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception

        End Try
        Try
            cmdsqlStr = "alter table TN_Patern__Course add reday numeric(18) null;"

            cExecute.sqlStr = cmdsqlStr
            cExecute.comandtext()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception

        End Try
        Try
            cmdsqlStr = "alter table TN_Patern__Course  add redate datetime null;"

            cExecute.sqlStr = cmdsqlStr
            cExecute.comandtext()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception

        End Try
        Try
            cmdsqlStr = "alter table TN_Patern__Course  add Chkretrain bit null default 0;"

            cExecute.sqlStr = cmdsqlStr
            cExecute.comandtext()
            cExecute.ExecuteNonQuery()

        Catch ex As Exception

        End Try
        Try
            cmdsqlStr = "create table TN_PerSontest (" & _
"idperson             numeric(18)          identity," & _
"idtype               numeric(18)          null," & _
"personid             numeric(18)          null," & _
"patern_id            numeric(18)          null," & _
"levelper             numeric(18)          null," & _
"constraint PK_TN_PerSontest primary key clustered (idperson) " & _
");"

            cExecute.sqlStr = cmdsqlStr
            cExecute.comandtext()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            cmdsqlStr = "create table TN_PercentGrade (" & _
"Percent_id           numeric(18)          identity," & _
"percentG             varchar(50)          null," & _
"Grade                varchar(50)          null," & _
"Tmp_PersonID         numeric(18)          null," & _
"patern_id            numeric(18)          null," & _
"percentto            varchar(50)          null," & _
"pointg               varchar(50)          null," & _
"pointto              varchar(50)          null," & _
"constraint PK_TN_PercentGrade primary key clustered (Percent_id) " & _
");"

            cExecute.sqlStr = cmdsqlStr
            cExecute.comandtext()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            ' This table has a single non-null numeric(18,6) column and no primary key constraint.
            cmdsqlStr = "create table TN_PlanTrainPerson (" & _
"PlanTainPerson_ID    numeric(18,6)        not null " & _
");"

            cExecute.sqlStr = cmdsqlStr
            cExecute.comandtext()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            cmdsqlStr = "create table TN_ProfQ (" & _
"Qp_id                numeric(18)          identity," & _
"Q_name               varchar(5000)        null," & _
"PNumprof             numeric(18)          null," & _
"Sw                   bit                  null," & _
"N_Q                  numeric(18)          null," & _
"constraint PK_TN_ProfQ primary key clustered (Qp_id) " & _
");"

            cExecute.sqlStr = cmdsqlStr
            cExecute.comandtext()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            ' Unlike the other created tables, PTestid is an identity column with no primary key
            ' constraint declared.
            cmdsqlStr = "create table TN_ProfResult (" & _
"PTestid              numeric(18)          identity," & _
"patern_id            numeric(18)          null," & _
"personid             numeric(18)          null," & _
"professor_id         numeric(18)          null," & _
"QP_id                numeric(18)          null," & _
"S1                   bit                  null," & _
"S2                   bit                  null," & _
"S3                   bit                  null," & _
"S4                   bit                  null," & _
"S5                   bit                  null," & _
"reasonper            varchar(5000)        null" & _
");"

            cExecute.sqlStr = cmdsqlStr
            cExecute.comandtext()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            cmdsqlStr = "create table TN_Proftest (" & _
"proftestid           numeric(18)          identity," & _
"proftest_name        varchar(250)         null," & _
"p1                   varchar(250)         null," & _
"p2                   varchar(250)         null," & _
"p3                   varchar(50)          null," & _
"p4                   varchar(50)          null," & _
"p5                   varchar(50)          null," & _
"PNumprof             numeric(18)          null," & _
"userp                bit                  null default 0," & _
"constraint PK_TN_Proftest primary key clustered (proftestid)" & _
");"

            cExecute.sqlStr = cmdsqlStr
            cExecute.comandtext()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            cmdsqlStr = "create table TN_RQweb (" & _
"Idk                  numeric(18)          identity," & _
"Rperson              numeric(18)          null," & _
"Rnum                 numeric(18)          null," & _
"personid             numeric(18)          null," & _
"Companyid            numeric(18)          null," & _
"Lperson              numeric(18)          null," & _
"patname              varchar(50)          null," & _
"lday                 datetime             null," & _
"constraint PK_TN_RQweb primary key clustered (Idk) " & _
");"

            cExecute.sqlStr = cmdsqlStr
            cExecute.comandtext()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            cmdsqlStr = "create table TN_Rsit (" & _
"rsit_id              numeric(18)          identity," & _
"rsit_name1           varchar(200)         null," & _
"rsit_name2           varchar(200)         null," & _
"rsit_namereal        varchar(200)         null," & _
"constraint PK_TN_Rsit primary key clustered (rsit_id)" & _
");"

            cExecute.sqlStr = cmdsqlStr
            cExecute.comandtext()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            ' This is the only statement in the series that names the dbo schema explicitly.
            cmdsqlStr = "create table dbo.TN_SQweb (" & _
"id_rr                numeric(18)          identity," & _
"patname              varchar(500)         null," & _
"Rnum                 numeric(18)          null," & _
"sday                 datetime             null," & _
"personid             numeric(18)          null," & _
"companyid            numeric(18)          null," & _
"cret                 bit                  null default 0," & _
"constraint PK_TN_SQweb primary key clustered (id_rr)" & _
");"

            cExecute.sqlStr = cmdsqlStr
            cExecute.comandtext()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            cmdsqlStr = "create table TN_Typeperson (" & _
"idtype               numeric(18)          identity," & _
"typename             varchar(1200)        null," & _
"typesta              bit                  null," & _
"constraint PK_TN_Typeperson primary key clustered (idtype)" & _
");"

            cExecute.sqlStr = cmdsqlStr
            cExecute.comandtext()
            cExecute.ExecuteNonQuery()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Checks the typed user name and password against ADM_User for the company chosen in
    ''' mcc_Company. It then requires a ProCode 'TR' row in ADM_CkProgram for that user, loads
    ''' company data into LoginTime and records the chosen language. Any exception in the main block
    ''' opens frmConfig and ends the application.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' With no company text it stops here, before any shared value is written.
        If mcc_Company.Text = "" Then
            MessageBox.Show("กรุณาระบุบริษัท")
            Exit Sub
        End If
        ' Company, the credentials, CompanyID and LoginTime.ID_Company are written before the
        ' blank check below, so a blank user name or password still overwrites them.
        Company = mcc_Company.Text
        Tpass = Trim(txtPass.Text)
        Tuser = Trim(txtId_emp.Text)
        ' Tuser and Truser get the same trimmed value.
        Truser = Trim(txtId_emp.Text)
        CompanyID = mcc_Company.Value
        LoginTime.ID_Company = CompanyID
        MNA = Trim(mcc_Company.Text)

        ' A blank user name or password returns silently, with no message.
        If Tpass = "" Or Tuser = "" Then
            Exit Sub
        End If

        Try
            Try
                ' Removes rows from an earlier attempt so a failed retry cannot see them. On the
                ' first attempt the table does not exist yet, so Tables returns Nothing, and the
                ' Catch absorbs the resulting error.
                ds_conFig.Tables("AMD_User").Clear()

            Catch ex As Exception

            End Try

            ' Single quotes are doubled so they stay inside the SQL literal: O'Neil becomes
            ' O''Neil. CompanyID is appended as a bare number, and the password is compared to Pwd
            ' exactly as typed after trimming.
            sqlStr = "SELECT  ADM_User.*" & _
                                                "  FROM ADM_User INNER JOIN ADM_ckCompany ON ADM_User.ID_User = ADM_ckCompany.ID_User WHERE ADM_User.UserName = '" & Replace(Tuser, "'", "''") & "' AND " & _
                                                " ADM_User.Pwd = '" & Replace(Tpass, "'", "''") & "' and  ADM_ckCompany.ID_Company =" & CompanyID

            da_conFig.GetDataset(ds_conFig, sqlStr, "AMD_User")

            ' Any matching row counts as a successful log-in. WhereUser comes from the Wh_Person
            ' column and UserID from the first row.
            If ds_conFig.Tables("AMD_User").Rows.Count > 0 Then
                WhereUser = da_conFig.DS_GetColum(Me, ds_conFig, "Wh_Person", "AMD_User")
                UserID = ds_conFig.Tables("AMD_User").Rows(0).Item("ID_User")

                ' ckLogin is True from here on and is set back to False only when the program
                ' right check below finds no row.
                ckLogin = True

                ' Close does not end this handler. The right check, Load_Com, LoadLoginTime and
                ' the language step all still run after it.
                Me.Close()
                sqlStr = "SELECT   * FROM  ADM_CkProgram WHERE  ProCode='TR'  and  UserID = " & UserID
                da_conFig.GetDataset(ds_conFig, sqlStr, "ADM_CkProgram")
                ' With no 'TR' row for the user, an error from TMsg is shown and the method exits
                ' before Load_Com. ckLogin ends as False even though the form was closed above.
                If ds_conFig.Tables("ADM_CkProgram").Rows.Count <= 0 Then
                    MessageBox.Show(TMsg.ตรวจสอบเรื่องสิทธิ์, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ckLogin = False
                    Exit Sub
                End If
                ' Load_Com runs before LoadLoginTime(Me). LoadLoginTime reads Company and
                ' LoginTime.ID_Company, which were set at the top of this method.
                Load_Com()
                LoadLoginTime(Me)

                Try
                    Dim regkey As Microsoft.Win32.RegistryKey
                    ' CreateSubKey opens the key or creates it. "Langtr" is stored as "1" for Thai
                    ' (RadioButton1) or "2" for English. Writing under LocalMachine can throw
                    ' without sufficient rights. The Catch then still sets LangRe from the radio
                    ' buttons, so the choice applies for this session even if it was not saved.
                    regkey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\Tiger\Hr")
                    If RadioButton1.Checked = True Then
                        Call regkey.SetValue("Langtr", "1")
                        LangRe = "T"
                    Else
                        Call regkey.SetValue("Langtr", "2")
                        LangRe = "E"
                    End If
                    regkey.Close()
                Catch ex As Exception
                    If RadioButton1.Checked = True Then
                        LangRe = "T"
                    Else
                        LangRe = "E"
                    End If
                End Try

                Me.Close()

            Else
                ' When no user row matches, it shows a Thai error and leaves the form open for
                ' another try.
                MessageBox.Show("ชื่อผู้ใช้หรือรหัสผ่านไม่ถูกต้อง ไม่สามารถเข้าระบบได้", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Catch ex As Exception
            ' Any failure in the main block, such as a query error, shows a Thai message, opens
            ' frmConfig modally and then terminates the application with End.
            MessageBox.Show("ตรวจสอบการติดต่อฐานข้อมูลก่อน", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Dim ff As New frmConfig
            ff.ShowDialog()
            End
        End Try
    End Sub

    ''' <summary>After a log-in (either window, after its own Load_Com): the chosen company's name, the names of the six levels, the leave names and the company's OT settings into LoginTime.</summary>
    Friend Shared Sub LoadLoginTime(ByVal f As Form)
        ' Uses its own DataSet and Mydata rather than the form's fields, so it can run as a Shared
        ' method.
        Dim ds_con As New DataSet

        Dim da_con As New Mydata(adoConn, "")
        ' Both arrays cover indexes 0 to 6 and index 0 is never used. StrC1 holds the Thai label
        ' (tblLabelT) and StrC2 the English label (tblLabelE) for levels 1 to 6.
        Dim StrC1(6) As String
        Dim StrC2(6) As String

        For CBM As Integer = 1 To 6
            Try
                ' Clears the previous level's rows. On the first pass the table does not exist
                ' yet, and the Catch absorbs that error.
                ds_con.Tables("Label").Clear()

            Catch ex As Exception

            End Try

            ' The level number is appended to the table name: CBM = 4 looks up tblName 'PNM_Cmb4'.
            sqlStr = "SELECT  ADM_tblLabel.*" & _
                                   "   FROM ADM_tblLabel Where tblName='PNM_Cmb" & CBM & "'"
            da_con.GetDataset(ds_con, sqlStr, "Label")
            ' With no label row, the Thai label is set to "" but the English entry keeps its
            ' initial Nothing.
            If ds_con.Tables("Label").Rows.Count > 0 Then
                StrC2(CBM) = da_con.DS_GetColum(f, ds_con, "tblLabelE", "Label")
                StrC1(CBM) = da_con.DS_GetColum(f, ds_con, "tblLabelT", "Label")
            Else
                StrC1(CBM) = ""
            End If
        Next
        With LoginTime
            .Company_Name = Company
            .L_Cmb1 = StrC1(1)
            .L_Cmb2 = StrC1(2)
            .L_Cmb3 = StrC1(3)
            .L_Cmb4 = StrC1(4)
            .L_Cmb5 = StrC1(5)
            .L_Cmb6 = StrC1(6)
            .L_Cmb1e = StrC2(1)
            .L_Cmb2e = StrC2(2)
            .L_Cmb3e = StrC2(3)
            .L_Cmb4e = StrC2(4)
            .L_Cmb5e = StrC2(5)
            .L_Cmb6e = StrC2(6)

        End With

        ' Leave names are loaded between the labels and the OT settings.
        Load_LeaveName()
        Dim ds_Company As New DataSet

        Dim da_Company As New Mydata(adoConn, "")
        ds_Company.Clear()

        Reset()

        ' LoginTime.ID_Company is the combo's Value, copied in Button1_Click.
        sqlStr = " SELECT OT1,OT2,OT3,OT4,OT5 FROM   PR_Configcompany  " & _
                                               "Where ID_Company=" & LoginTime.ID_Company
        da_Company.GetDataset(ds_Company, sqlStr, "Company")
        ' OT1 to OT5 are copied, and Lang_ is called, only when PR_Configcompany has a row for the
        ' company. Otherwise those LoginTime members are left as they were.
        If ds_Company.Tables("Company").Rows.Count > 0 Then
            With LoginTime
                .OT1 = da_Company.DS_GetColum(f, ds_Company, "OT1", "Company")
                .OT2 = da_Company.DS_GetColum(f, ds_Company, "OT2", "Company")
                .OT3 = da_Company.DS_GetColum(f, ds_Company, "OT3", "Company")
                .OT4 = da_Company.DS_GetColum(f, ds_Company, "OT4", "Company")
                .OT5 = da_Company.DS_GetColum(f, ds_Company, "OT5", "Company")
                .Lang_()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Applies English captions when trlang is "2" and sets only the Thai title otherwise. Load
    ''' calls it only after LangRe became "E", which Load does only when trlang is "2".
    ''' </summary>
    Private Sub l2()
        If trlang = "2" Then
            LangRe = "E"
            Me.Text = "Login Training"
            Label1.Text = "Username"
            Label2.Text = "Password"
            Label3.Text = "Company"
            Button1.Text = "Ok"
            Button2.Text = "Cancel"
        Else
            Me.Text = "เข้าระบบฝึกอบรม"
        End If
    End Sub

    ''' <summary>
    ''' Sets up the connection and the language, fills the company list, deletes TN_Patern__Course
    ''' rows whose Patern_N is null, then calls addf and upftfy12. A failed company query or delete
    ''' shows a message, opens frmConfig and ends the application.
    ''' </summary>
    Private Sub frmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Errors from SetODBC are ignored. A real connection problem surfaces at the company
            ' query below, which leads to frmConfig.
            SetODBC(TSVName, TPW, TUID, TDBName)
        Catch ex As Exception

        End Try

        ' Thai is the default, and it switches to English only when trlang is "2".
        LangRe = "T"

        Try
            If trlang = "2" Then
                LangRe = "E"
                Me.RadioButton2.Checked = True
                Me.RadioButton1.Checked = False
                RadioButton2.Text = "English Language"
                RadioButton1.Text = "Thai Language"
                Me.Text = "Login Training"
            Else
                Me.Text = "เข้าระบบฝึกอบรม"
            End If
        Catch ex As Exception

        End Try

        If LangRe = "E" Then
            Call l2()
        End If

        If LangRe = "E" Then
            App.SetCtrl(Me, GroupBox1)
        End If

        '*-*    Connect Config ----*-*
        Try

            ' Fills COM_Company, binds the combo to it and preselects the first company. With an
            ' empty table, Rows(0) throws and the Catch ends the application.
            sqlStr = "SELECT ID_Company,Company_Code, Company_NameT, Company_NameE  FROM COM_Company "
            da_conFig.GetDataset(ds_conFig, sqlStr, "COM_Company")
            mcc_Company.SetDataBinding(ds_conFig, "COM_Company")
            mcc_Company.Value = ds_conFig.Tables("COM_Company").Rows(0).Item("ID_Company")

            ' Here BeginTransaction is called before the SQL is set and before cmdConnection.
            ' Transaction, ExecuteNonQuery and CommitTransaction follow, so this order differs
            ' from the one used in UpdateSybase.
            cExecute = New connExecute()
            cExecute.BeginTransaction()
            ' Every load of this form deletes the TN_Patern__Course rows that have no Patern_N.
            sql = "Delete from TN_Patern__Course Where Patern_N is null  "
            cExecute.sqlStr = sql
            cExecute.cmdConnection()
            cExecute.Transaction()
            cExecute.ExecuteNonQuery()
            cExecute.CommitTransaction()
        Catch ex As Exception
            ' In English mode End runs inside this branch, so the Thai message below is reached
            ' only when LangRe is not "E".
            If LangRe = "E" Then
                MessageBox.Show("Check Database Please", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Dim ff As New frmConfig
                ff.ShowDialog()
                End
            End If
            MessageBox.Show("ตรวจสอบการติดต่อฐานข้อมูลก่อน", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Dim ff2 As New frmConfig
            ff2.ShowDialog()
            End
        End Try
        '             end Conect Config/
        addf()
        ' The title is set again after addf and upftfy12, using the same trlang rule as above.
        upftfy12()
        If trlang = "2" Then
            LangRe = "E"
            Me.Text = "Login Training"
        Else
            Me.Text = "เข้าระบบฝึกอบรม"
        End If
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub mcc_Company_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mcc_Company.Click

    End Sub


    ''' <summary>
    ''' Sets Leave(1) from TMsg, then reads leave IDs 2 to 20 one at a time from TAM_Leave into
    ''' LoginTime.Leave. The language comes from LoginTime.Lang rather than LangRe. An ID with no
    ''' row keeps whatever Leave(I) already held.
    ''' </summary>
    Shared Sub Load_LeaveName()
        Dim ds_conFig As New DataSet
        Dim da_conFig As New Mydata(adoConn, "")
        LoginTime.Leave(1) = TMsg.พักร้อน
        For I As Integer = 2 To 20
            Try
                ' On the first pass the table does not exist, so Clear throws and the Catch also
                ' skips Reset for that pass.
                ds_conFig.Tables("TAM_Leave").Clear()
                Reset()
            Catch ex As Exception

            End Try

            sqlStr = "SELECT TAM_Leave.*" & _
                   "  FROM TAM_Leave Where ID_Leave=" & I
            da_conFig.GetDataset(ds_conFig, sqlStr, "TAM_Leave")

            If ds_conFig.Tables("TAM_Leave").Rows.Count > 0 Then

                If LoginTime.Lang = "T" Then
                    ' Concatenating with "" turns a NULL (DBNull) name into an empty string, so
                    ' Leave(I) always gets a String.
                    LoginTime.Leave(I) = ds_conFig.Tables("TAM_Leave").Rows(0).Item("Leave_NameT") & ""
                Else
                    LoginTime.Leave(I) = ds_conFig.Tables("TAM_Leave").Rows(0).Item("Leave_NameE") & ""
                End If
            End If
        Next
    End Sub

End Class
