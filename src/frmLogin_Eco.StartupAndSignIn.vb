' frmLogin_Eco's start-up and log-in, as in frmLogin: Load (companies, schema upgrade, fingerprint cache), OK and Loginok; the rest of LoginTime is filled by frmLogin.LoadLoginTime.
Partial Public Class frmLogin_Eco
    Inherits System.Windows.Forms.Form

    Private Sub frmLogin_Eco_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetODBC(TSVName, TPW, TUID, TDBName)
        Catch ex As Exception
        End Try

        LangRe = "T"
        If trlang = "2" Then
            LangRe = "E"
            RadioButton2.Checked = True
            RadioButton2.Text = "English Language"
            RadioButton1.Text = "Thai Language"
            l2()
            App.SetCtrl(Me, GroupBox1)
        Else
            Me.Text = "เข้าระบบฝึกอบรม"
        End If

        Try
            sqlStr = "SELECT ID_Company,Company_Code, Company_NameT, Company_NameE  FROM COM_Company "
            da_conFig.GetDataset(ds_conFig, sqlStr, "COM_Company")
            mcc_Company.SetDataBinding(ds_conFig, "COM_Company")
            mcc_Company.Value = ds_conFig.Tables("COM_Company").Rows(0).Item("ID_Company")

            cExecute = New connExecute()
            cExecute.BeginTransaction()
            sql = "Delete from TN_Patern__Course Where Patern_N is null  "
            cExecute.sqlStr = sql
            cExecute.cmdConnection()
            cExecute.Transaction()
            cExecute.ExecuteNonQuery()
            cExecute.CommitTransaction()
        Catch ex As Exception
            MessageBox.Show(If(LangRe = "E", "Check Database Please", "ตรวจสอบการติดต่อฐานข้อมูลก่อน"), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Dim ff As New frmConfig
            ff.ShowDialog()
            End
        End Try
        addf()
        upftfy12()

        ' The reader's template cache of every user (a missing reader leaves the typed log-in only).
        Try
            ZKFPEngX1.InitEngine()
            URU()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub l2()
        Me.Text = "Login Training"
        Label1.Text = "Username"
        Label2.Text = "Password"
        Label3.Text = "Company"
        Button1.Text = "Ok"
        Button2.Text = "Cancel"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Loginok()
    End Sub

    ''' <summary>Checks the typed (or fingerprint-filled) user and password for the chosen company, then sets the log-in globals and closes.</summary>
    Sub Loginok()
        If mcc_Company.Text = "" Then
            MessageBox.Show("กรุณาระบุบริษัท")
        End If
        Company = mcc_Company.Text
        Tpass = Trim(txtPass.Text)
        Tuser = Trim(txtId_emp.Text)
        Truser = Trim(txtId_emp.Text)
        CompanyID = mcc_Company.Value
        LoginTime.ID_Company = CompanyID
        MNA = Trim(mcc_Company.Text)

        If Tpass = "" Or Tuser = "" Then
            Exit Sub
        End If

        Try
            Try
                ds_conFig.Tables("AMD_User").Clear()
            Catch ex As Exception
            End Try

            sqlStr = "SELECT  ADM_User.*" & _
                     "  FROM ADM_User INNER JOIN ADM_ckCompany ON ADM_User.ID_User = ADM_ckCompany.ID_User WHERE ADM_User.UserName = '" & Replace(Tuser, "'", "''") & "' AND " & _
                     " ADM_User.Pwd = '" & Replace(Tpass, "'", "''") & "' and  ADM_ckCompany.ID_Company =" & CompanyID
            da_conFig.GetDataset(ds_conFig, sqlStr, "AMD_User")

            If ds_conFig.Tables("AMD_User").Rows.Count = 0 Then
                MessageBox.Show("ชื่อผู้ใช้หรือรหัสผ่านไม่ถูกต้อง ไม่สามารถเข้าระบบได้", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            WhereUser = da_conFig.DS_GetColum(Me, ds_conFig, "Wh_Person", "AMD_User")
            UserID = ds_conFig.Tables("AMD_User").Rows(0).Item("ID_User")
            ckLogin = True

            sqlStr = "SELECT   * FROM  ADM_CkProgram WHERE  ProCode='TR'  and  UserID = " & UserID
            da_conFig.GetDataset(ds_conFig, sqlStr, "ADM_CkProgram")
            If ds_conFig.Tables("ADM_CkProgram").Rows.Count <= 0 Then
                MessageBox.Show(TMsg.ตรวจสอบเรื่องสิทธิ์, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ckLogin = False
                Exit Sub
            End If

            Load_Com()
            frmLogin.LoadLoginTime(Me)

            LangRe = If(RadioButton1.Checked, "T", "E")
            Try
                Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\Tiger\Hr").SetValue("Langtr", If(RadioButton1.Checked, "1", "2"))
            Catch ex As Exception
            End Try
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("ตรวจสอบการติดต่อฐานข้อมูลก่อน", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Dim ff As New frmConfig
            ff.ShowDialog()
            End
        End Try
    End Sub
End Class
