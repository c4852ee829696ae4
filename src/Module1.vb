' Holds the application's shared global state and its startup path. main reads connection settings
' from the registry, picks a login form, checks a user-count limit for one connection type, and
' shows the main form only when ckLogin is True after the login dialog closes. LoadRegisty fills
' the server, database and credential fields and builds two connection strings, sqlcon and sycon,
' which other code reads from these globals. Helper functions format dates with English month
' names even under a Thai culture. Others turn a comma-separated list of group numbers into report
' formula text or ORDER BY columns, using labels held by LoginTime.
Imports WindowsApplication1.connExecute
Imports Microsoft.Win32
Imports System
Module Module1

    ''' <summary>
    ''' Set by LoadRegisty from the TypeDatabase registry value. main runs the user-count check only
    ''' when it is 1.
    ''' </summary>
    Public adoConn As Byte  '0 = ADO , 1= TwinSQL, 2= iAnywhere
    Public tmpID2, tmpID, TSVName, trlang, WhereUser, WhereCompany, wheregenforcom As String, TDBName As String, tSeach As String, Path_Server As String, Path_Server2 As String, TUID As String, sqlooo As String, chkref As String, TPW As String, TIP As String, Truser As String, Trusers As String, str_Login As String, Tpass As String, Tuser As String
    Public gepogrid, percombbb, pst22, chkgepo, chkerupdate, tvt8, kuytr, dayltr, companygao As Integer
    Public ckLogin, editro As Boolean
    ''' <summary>
    ''' Its L_Cmb1 to L_Cmb6 and L_Cmb1e to L_Cmb6e members supply the group labels read by getStr,
    ''' _getGroupFomulareport and nothing else in this module.
    ''' </summary>
    Public LoginTime As New Login_C
    Public TMsg As New Msg
    Public findnumber As Decimal
    Public ssp17, ssp1, ssp2, ssp3, ssp4, ssp5, ssp6, ssp7, ssp8, ssp9, ssp10 As Double
    Public ssp11, ssp12, ssp13, ssp14, ssp15, ssp16, sspn As Double
    ''' <summary>
    ''' Built by LoadRegisty. sqlcon uses server/database/uid/pwd keys; sycon uses eng/dbn keys with
    ''' a tcpip link and the CP874 charset.
    ''' </summary>
    Public sqlcon, sycon As String
    Public chk1rows, ff3, budgettr1, budgettr, ft222, ycopytr As String
    Public empname, empsubname, emppatern, emppaname As String
    Public CalWorkOld As Boolean
    Public Kuyclose As Boolean
    Public NumEmpID As Integer
    Public NumCardID As Integer
    Public NumIdentID As Integer
    Public NumSSFID As Integer
    Public NumTaxID As Integer
    Public NumPFID As Integer
    Public NumContactNo As Integer
    Public empaddpo, empaddpersonid As Integer
    Public cmdsqlStr As String
    Public cExecute As connExecute
    Public sqlStr As String
    Public Lang As String
    Public Loggg As String
    Public LangRe As String
    Public Chkpaty1 As String
    Public kk As String
    Public MainTRRe As String
    Public Chkforsearmuti As String
    Public InPersonID As Object
    Public rptName As String
    Public sqlParameter As String
    Public csaeReport As String
    Public rptDate1 As Date
    Public rptStr As String
    Public edit21 As String
    Public SearchForm As String
    Public Company As String
    Public cmbcombostr As String
    Public Chktrplan As Boolean
    Public Mixcompany As Boolean
    Public MixSud As Boolean
    Public Chktrplan1 As String
    Public cpersontr, numpatze As Double
    Public CompanyID As Integer
    Public PersonID As Integer
    Public PersonCode As Object
    Public ckCase As String
    Public LCm(7) As String
    Public Ck As String
    Public MNA As String
    Public ssseee As Boolean = Nothing
    Public Cb, BarPro As String
    Public sFind, colName As String
    Public Ckpic As Integer
    Public Chkforsearmutinum As Integer
    Public UserID, ID_EmpFind As String
    Public sql, sqltr1 As String
    Public gepobo, budgetplan As Boolean
    Public Personlast, pop1, pop2, Per As String
    Public sqlCheck, sqlnone, sqlCheck1, sql33 As String
    ''' <summary>
    ''' Created in main as one of two main-form types, chosen by Ck_TypeProgram_Eco, and shown
    ''' modally after login.
    ''' </summary>
    Public FMain As Form

    ''' <summary>
    ''' Typed Object so either login form type can be assigned; the ShowDialog call on it is late
    ''' bound.
    ''' </summary>
    Public fLogin As Object
    Public LabelT(10) As String
    Public LabelE(10) As String

    Public TServerName, TDataBase, TUserID, TPassword As String

    Public appchk As String

    Public rptTR, rptTR1 As String
    Private TmpFormat As String
    Public ds_MENU As New DataSet
    Public CkCountUser_ As CkCountUser
    ''' <summary>
    ''' Windows Forms dialogs need a single-threaded apartment on the startup thread, hence the
    ''' attribute on the entry point.
    ''' </summary>
    <STAThread()> _
    Sub main()
        Application.EnableVisualStyles()
        ' Unhandled exceptions raised on the UI thread go to MonoThreadException.ShowDialog
        ' instead of the default handler.
        AddHandler Application.ThreadException, AddressOf MonoThreadException.ShowDialog

        ' Must run first: it sets adoConn and the connection strings that the count check below
        ' depends on. If it fails, it shows the config form and ends the process itself.
        LoadRegisty()

        ' The UI culture is forced to Thai and LangRe to T before the shared labels load, so
        ' getStr gives Thai labels unless LangRe is later set to E.
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("th-TH", False)
        LangRe = "T"
        App.LangPublicForm.SetArr()

        Try
            CkCountUser_ = New CkCountUser

            ' If Ck_TypeProgram_Eco is neither 1 nor 2, fLogin stays Nothing, so the late-bound
            ' ShowDialog below throws and control goes to the Catch.
            If Ck_TypeProgram_Eco = 1 Then
                fLogin = New frmLogin
            End If
            If Ck_TypeProgram_Eco = 2 Then
                fLogin = New frmLogin_Eco
            End If

            ' Reset before the dialog; only a True value left after the dialog leads to the main
            ' form.
            ckLogin = False

            If adoConn = 1 Then
                CkCountUser_.cmdConnection()
                ' Example: if CkCount returns 6 for TDBName and CkProgram is 5, the message shows
                ' the limit 5 and End stops the process. Equal counts pass.
                If CkCountUser_.CkCount(TDBName) > CkCountUser_.CkProgram Then
                    MessageBox.Show("ตรวจสอบจำนวนการใช้งานก่อน การใช้งานเกินข้อกำหนดของโปรแกรม  =" & CkCountUser_.CkProgram, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End
                End If
            End If

            fLogin.ShowDialog()

        Catch ex As Exception
            ' Any exception from creating the forms, the count check or the login dialog is
            ' treated as a connection problem. The config form is shown and the process ends.
            MessageBox.Show("ตรวจสอบการติดต่อฐานข้อมูลก่อน", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Dim fm As New frmConfig
            fm.ShowDialog()
            End
        End Try

        If ckLogin = True Then
            Mixcompany = False
            ' Takes whatever CompanyID holds once login has finished.
            companygao = CompanyID
            If Ck_TypeProgram_Eco = 1 Then
                FMain = New FrmMain
            End If
            If Ck_TypeProgram_Eco = 2 Then
                FMain = New frmMainEco
            End If
            ' Labels and configuration load after the main form object is created but before it is
            ' shown.
            GetLabelName()
            GetConfig()
            FMain.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Reads connection settings from HKLM and builds the connection strings. If the key is
    ''' missing, RK is Nothing; if the Password value is missing, PassWord is Nothing. Either case
    ''' throws below and lands in the Catch, which shows the config form and ends the process.
    ''' </summary>
    Public Sub LoadRegisty()
        Dim RK As RegistryKey
        Dim server, DB, User, PassWord, IP As String

        Try
            RK = Registry.LocalMachine.OpenSubKey("Software\Tiger\Hr")
            server = CType(RK.GetValue("ServerName"), String)
            DB = CType(RK.GetValue("DatabaseName"), String)
            User = CType(RK.GetValue("UserID"), String)
            PassWord = CType(RK.GetValue("Password"), String)
            IP = CType(RK.GetValue("IPAddress"), String)

            Try
                ' Falls back to 2 when reading or converting the value throws, for example when
                ' Val gives a number too large for a Byte.
                adoConn = Val(RK.GetValue("TypeDatabase"))
            Catch ex As Exception
                adoConn = 2
            End Try

            trlang = CType(RK.GetValue("Langtr"), String)
            Dim ck As Integer
            ' A stored password starting with # is treated as encrypted: the # is removed and the
            ' rest is passed to MyCrypt.Decrypt. A lone # or any other value is used as stored.
            ' Example: "#abc" decrypts "abc", while "#" stays "#".
            If PassWord.StartsWith("#") AndAlso PassWord.Length > 1 Then
                ck = 1
            Else
                ck = 0
            End If

            If ck = 1 Then
                Dim Decrypt As New MyCrypt
                PassWord = PassWord.Substring(1)
                PassWord = Decrypt.Decrypt(PassWord, "<DECRYPT_KEY>")
            End If

            TSVName = server
            TDBName = DB
            TUID = User
            TPW = PassWord
            TIP = IP
            sqlcon = "server=" & TSVName & ";database=" & TDBName & ";uid=" & TUID & ";pwd=" & TPW
            ' A missing IPAddress (Nothing) compares equal to "" in VB, so missing and empty
            ' values both give a tcpip link with no host.
            If Not TIP = "" Then
                sycon = "eng=" & TSVName & ";dbn=" & TDBName & "; uid=" & TUID & ";pwd=" & TPW & ";commlinks=tcpip(host = " & TIP & ");Charset=CP874"
            Else
                sycon = "eng=" & TSVName & ";dbn=" & TDBName & "; uid=" & TUID & ";pwd=" & TPW & ";commlinks=tcpip;Charset=CP874"
            End If
        Catch ex As Exception
            MessageBox.Show("ตรวจสอบการติดต่อฐานข้อมูลก่อน", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Dim fm As New frmConfig
            fm.ShowDialog()
            End
        End Try
    End Sub
    ''' <summary>
    ''' Under th-TH, the thread culture is switched to en-US just for the Format call and then set
    ''' back. This gives an English month abbreviation and a Gregorian year instead of the Thai
    ''' calendar year. Other cultures format with their own month names.
    ''' </summary>
    Public Function ConvertDate(ByVal d1 As Date) As String
        Dim tDate, lang As String
        lang = System.Globalization.CultureInfo.CurrentCulture.Name
        If lang = "th-TH" Then
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
        End If
        tDate = Format(d1, "yyyy-MMM-dd")
        If lang = "th-TH" Then
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("th-TH")
        End If
        Return tDate
    End Function
    ''' <summary>
    ''' Uses the same culture switch as ConvertDate, with 24-hour time added; H has no leading zero.
    ''' </summary>
    Public Function ConvertDatetime(ByVal d1 As Date) As String
        Dim tDate, lang As String
        lang = System.Globalization.CultureInfo.CurrentCulture.Name
        If lang = "th-TH" Then
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
        End If
        tDate = Format(d1, "yyyy-MMM-dd H:mm:ss")
        If lang = "th-TH" Then
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("th-TH")
        End If
        Return tDate
    End Function
    ''' <summary>
    ''' Maps a group number "1" to "6" to its label from LoginTime: English when LangRe is E, Thai
    ''' otherwise. Any other value returns Nothing, since the result is never assigned.
    ''' </summary>
    Public Function getStr(ByVal C As String) As String
        If LangRe = "E" Then
            Select Case C
                Case "1"
                    getStr = LoginTime.L_Cmb1e
                Case "2"
                    getStr = LoginTime.L_Cmb2e
                Case "3"
                    getStr = LoginTime.L_Cmb3e
                Case "4"
                    getStr = LoginTime.L_Cmb4e
                Case "5"
                    getStr = LoginTime.L_Cmb5e
                Case "6"
                    getStr = LoginTime.L_Cmb6e
            End Select
        Else
            Select Case C
                Case "1"
                    getStr = LoginTime.L_Cmb1
                Case "2"
                    getStr = LoginTime.L_Cmb2
                Case "3"
                    getStr = LoginTime.L_Cmb3
                Case "4"
                    getStr = LoginTime.L_Cmb4
                Case "5"
                    getStr = LoginTime.L_Cmb5
                Case "6"
                    getStr = LoginTime.L_Cmb6
            End Select
        End If
    End Function
    ''' <summary>
    ''' Builds report formula text. For each comma-separated group number it joins that group
    ''' table's code field, its Thai label in quotes and its Thai name field, with " &amp; " between
    ''' groups. Example: "1,3" gives the Cmb1 piece, then " &amp; ", then the Cmb3 piece. Items are
    ''' matched exactly, so "1, 3" does not match group 3. An unrecognised item adds an empty piece:
    ''' it is skipped while the result is still empty, but otherwise the separator is still
    ''' appended.
    ''' </summary>
    Public Function _getGroupFomulareport(ByVal C As String) As String
        Dim aValue() As String
        Dim sVal As String
        Dim xFor As Integer
        aValue = Split(C, ",")
        _getGroupFomulareport = ""
        For xFor = 0 To aValue.Length - 1
            Select Case aValue(xFor)
                Case "1"
                    sVal = " {PNM_Cmb1.Cmb1Code} & ' : " + LoginTime.L_Cmb1 + " : ' & {PNM_Cmb1.Cmb1NameT}"

                Case "2"
                    sVal = " {PNM_Cmb2.Cmb2Code} & ' : " + LoginTime.L_Cmb2 + " : ' & {PNM_Cmb2.Cmb2NameT}"

                Case "3"
                    sVal = " {PNM_Cmb3.Cmb3Code} & ' : " + LoginTime.L_Cmb3 + " : ' & {PNM_Cmb3.Cmb3NameT}"

                Case "4"
                    sVal = " {PNM_Cmb4.Cmb4Code} & ' : " + LoginTime.L_Cmb4 + " : ' & {PNM_Cmb4.Cmb4NameT}"

                Case "5"
                    sVal = " {PNM_Cmb5.Cmb5Code} & ' : " + LoginTime.L_Cmb5 + " : ' & {PNM_Cmb5.Cmb5NameT}"

                Case "6"
                    sVal = " {PNM_Cmb6.Cmb6Code} & ' : " + LoginTime.L_Cmb6 + " : ' & {PNM_Cmb6.Cmb6NameT}"

                Case Else
                    sVal = ""
            End Select
            If _getGroupFomulareport = "" Then
                _getGroupFomulareport = sVal

            Else
                _getGroupFomulareport = _getGroupFomulareport + " & " + sVal
            End If
        Next xFor
    End Function
    ''' <summary>
    ''' Builds a comma-separated ORDER BY column list with the same matching rules. Example: "1,2"
    ''' gives " PNM_Cmb1.Cmb1Code , PNM_Cmb2.Cmb2Code ".
    ''' </summary>
    Public Function _getGroupOrderby(ByVal C As String) As String
        Dim aValue() As String
        Dim sVal As String
        Dim xFor As Integer
        aValue = Split(C, ",")
        _getGroupOrderby = ""
        For xFor = 0 To aValue.Length - 1
            Select Case aValue(xFor)
                Case "1"
                    sVal = " PNM_Cmb1.Cmb1Code "

                Case "2"
                    sVal = " PNM_Cmb2.Cmb2Code "

                Case "3"
                    sVal = " PNM_Cmb3.Cmb3Code  "

                Case "4"
                    sVal = " PNM_Cmb4.Cmb4Code  "

                Case "5"
                    sVal = " PNM_Cmb5.Cmb5Code  "

                Case "6"
                    sVal = " PNM_Cmb6.Cmb6Code "

                Case Else
                    sVal = ""
            End Select
            If _getGroupOrderby = "" Then
                _getGroupOrderby = sVal

            Else
                _getGroupOrderby = _getGroupOrderby + "," + sVal
            End If
        Next xFor
    End Function


End Module
