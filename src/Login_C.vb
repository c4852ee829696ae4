''' <summary>
''' Holds one login session's values (user, company, language, menu rights) as public mutable
''' fields, along with SQL text fragments for querying person records and their lookup tables.
''' Callers join a SELECT fragment to a FROM fragment and add their own WHERE clause. After Lang is
''' set to anything other than "T", Lang_ must be called before these strings are used, because it
''' rewrites the SELECT fragments to read the English-name columns. Ck_MENU_VADE answers view, add,
''' edit and delete permission checks from the menu table in ds_MENU.
''' </summary>
Public Class Login_C
    Public L_Pwd As String
    Public L_User As String
    Public L_Wh As String
    Public ID_Company As Integer
    Public CompanyT As String
    Public CompanyE As String
    Public Company_Name As String

    ''' <summary>
    ''' FROM clause for sqlPerson and sqlPersonName, which name columns from every table joined
    ''' here. All joins are INNER, so a person with no matching row in any one of these tables is
    ''' left out of every result. This field must stay declared before the sqlDistinctCm fields:
    ''' field initializers run in declaration order, and concatenating a field that is still Nothing
    ''' adds nothing, which would leave those queries without a FROM.
    ''' </summary>
    Public sqlForm As String = " FROM  PNT_Person INNER JOIN PNM_Sex ON  PNT_Person.SexID =  PNM_Sex.SexID " & _
            "INNER JOIN  PNM_Position ON  PNT_Person.PositionID =  PNM_Position.PositionID " & _
            "INNER JOIN  PNM_Cmb1 ON PNT_Person.Cmb1ID = PNM_Cmb1.Cmb1ID " & _
            "INNER JOIN PNM_Cmb2 ON  PNT_Person.Cmb2ID =  PNM_Cmb2.Cmb2ID " & _
            "INNER JOIN PNM_Cmb3 ON  PNT_Person.Cmb3ID = PNM_Cmb3.Cmb3ID " & _
            "INNER JOIN PNM_Cmb4 ON PNT_Person.Cmb4ID = PNM_Cmb4.Cmb4ID " & _
            "INNER JOIN PNM_Cmb5 ON PNT_Person.Cmb5ID = PNM_Cmb5.Cmb5ID " & _
            "INNER JOIN PNM_Cmb6 ON PNT_Person.cmb6ID =PNM_Cmb6.cmb6ID " & _
            "INNER JOIN  PNM_Initial ON PNT_Person.InitialID = PNM_Initial.InitialID " & _
            " INNER JOIN COM_Company ON  PNT_Person.CompanyID = COM_Company.ID_Company  "

    ''' <summary>
    ''' NName joins code, two spaces, initial, first and last name; for example "P001", "Mr.", "A",
    ''' "B" gives "P001  Mr. A B". Under SQL null rules, one NULL part makes the whole NName NULL.
    ''' </summary>
    Public sqlPerson As String = " SELECT  PNT_Person.PersonCode + '  ' +  PNM_Initial.InitialT + ' ' + " & _
            " PNT_Person.FnameT + ' ' + " & _
            " PNT_Person.LnameT AS NName," & _
            "PNT_Person.PersonID, PNT_Person.PersonCode,PNT_Person.PersonCardID,  PNT_Person.InitialID,  " & _
            "PNM_Initial.InitialCode,PNM_Initial.InitialT,  PNM_Initial.InitialE, " & _
            "PNT_Person.FnameT, PNT_Person.LnameT,  PNM_Sex.SexT, PNM_Position.PositionCode, " & _
            " PNM_Position.PositionNameT,  PNM_Cmb1.Cmb1Code,  PNM_Cmb1.Cmb1NameT, " & _
            " PNM_Cmb6.Cmb6Code,PNM_Cmb6.Cmb6NameT," & _
            " PNM_Cmb4.Cmb4Code, PNM_Cmb4.Cmb4NameT, PNM_Cmb3.Cmb3Code,PNM_Cmb3.Cmb3NameT, " & _
            " PNM_Cmb2.Cmb2Code, PNM_Cmb2.Cmb2NameT, PNM_Cmb5.Cmb5Code,PNM_Cmb5.Cmb5NameT,PNT_Person.SexID  "

    ''' <summary>
    ''' Same column list as sqlPerson, but NName leaves out the person code.
    ''' </summary>
    Public sqlPersonName As String = " SELECT  PNM_Initial.InitialT + ' ' + " & _
            " PNT_Person.FnameT + ' ' + " & _
            " PNT_Person.LnameT AS NName," & _
            "PNT_Person.PersonID, PNT_Person.PersonCode,PNT_Person.PersonCardID,  PNT_Person.InitialID,  " & _
            "PNM_Initial.InitialCode,PNM_Initial.InitialT,  PNM_Initial.InitialE, " & _
            "PNT_Person.FnameT, PNT_Person.LnameT,  PNM_Sex.SexT, PNM_Position.PositionCode, " & _
            " PNM_Position.PositionNameT,  PNM_Cmb1.Cmb1Code,  PNM_Cmb1.Cmb1NameT, " & _
            " PNM_Cmb6.Cmb6Code,PNM_Cmb6.Cmb6NameT," & _
            " PNM_Cmb4.Cmb4Code, PNM_Cmb4.Cmb4NameT, PNM_Cmb3.Cmb3Code,PNM_Cmb3.Cmb3NameT, " & _
            " PNM_Cmb2.Cmb2Code, PNM_Cmb2.Cmb2NameT, PNM_Cmb5.Cmb5Code,PNM_Cmb5.Cmb5NameT,PNT_Person.SexID   "

    ''' <summary>
    ''' Reads only PNT_Person and PNM_Initial, so it can be paired with sqlFrom_Person_Only without
    ''' the full lookup joins.
    ''' </summary>
    Public sqlPersonName_Only As String = " SELECT  PNM_Initial.InitialT + ' ' + " & _
              " PNT_Person.FnameT + ' ' + " & _
              " PNT_Person.LnameT AS NName," & _
              "PNT_Person.PersonID, PNT_Person.PersonCode,PNT_Person.PersonCardID "

    ''' <summary>
    ''' Minimal FROM clause. It joins only the initial table, so a person needs nothing more than a
    ''' valid InitialID to appear.
    ''' </summary>
    Public sqlFrom_Person_Only As String = "  FROM  PNM_Initial " & _
            "INNER JOIN PNT_Person ON  PNM_Initial.InitialID =  PNT_Person.InitialID  "

    ''' <summary>
    ''' Both join fragments refer to PNT_Person, so they must be appended after sqlFrom_Person_Only
    ''' and never used on their own.
    ''' </summary>
    Public sqlFrom_Person_inner_Cmb1 As String = " INNER JOIN PNM_Cmb1 ON  PNT_Person.Cmb1ID =  PNM_Cmb1.Cmb1ID  "
    Public sqlFrom_Person_inner_Cmb2 As String = " INNER JOIN PNM_Cmb2 ON  PNT_Person.Cmb2ID =  PNM_Cmb2.Cmb2ID  "

    ''' <summary>
    ''' Lists the distinct Cmb1 values that at least one person actually uses, because of the INNER
    ''' JOINs in sqlForm. All six of these queries alias their columns as ID, cmCode, cmName and
    ''' CmCode_Name, so one consumer can bind any of them. They are built from the Thai-name columns
    ''' when the object is created, and Lang_ rebuilds them.
    ''' </summary>
    Public sqlDistinctCm1 As String = " SELECT DISTINCT PNM_Cmb1.Cmb1ID as ID, PNM_Cmb1.Cmb1Code as cmCode," & _
    " PNM_Cmb1.Cmb1NameT as cmName , PNM_Cmb1.Cmb1Code + ' ' +  PNM_Cmb1.Cmb1NameT as CmCode_Name  " & sqlForm

    Public sqlDistinctCm2 As String = " SELECT DISTINCT PNM_Cmb2.Cmb2ID as ID, PNM_Cmb2.Cmb2Code as cmCode," & _
    " PNM_Cmb2.Cmb2NameT as cmName , PNM_Cmb2.Cmb2Code + ' ' +  PNM_Cmb2.Cmb2NameT as CmCode_Name  " & sqlForm

    Public sqlDistinctCm3 As String = " SELECT DISTINCT PNM_Cmb3.Cmb3ID as ID, PNM_Cmb3.Cmb3Code as cmCode," & _
      " PNM_Cmb3.Cmb3NameT as cmName , PNM_Cmb3.Cmb3Code + ' ' +  PNM_Cmb3.Cmb3NameT as CmCode_Name   " & sqlForm

    Public sqlDistinctCm4 As String = " SELECT DISTINCT PNM_Cmb4.Cmb4ID as ID, PNM_Cmb4.Cmb4Code as cmCode," & _
    " PNM_Cmb4.Cmb4NameT as cmName , PNM_Cmb4.Cmb4Code + ' ' +  PNM_Cmb4.Cmb4NameT as CmCode_Name   " & sqlForm

    Public sqlDistinctCm5 As String = " SELECT DISTINCT PNM_Cmb5.Cmb5ID as ID, PNM_Cmb5.Cmb5Code as cmCode," & _
     " PNM_Cmb5.Cmb5NameT as cmName , PNM_Cmb5.Cmb5Code + ' ' +  PNM_Cmb5.Cmb5NameT as CmCode_Name   " & sqlForm

    Public sqlDistinctCm6 As String = " SELECT DISTINCT PNM_Cmb6.Cmb6ID as ID, PNM_Cmb6.Cmb6Code as cmCode," & _
    " PNM_Cmb6.Cmb6NameT as cmName , PNM_Cmb6.Cmb6Code + ' ' +  PNM_Cmb6.Cmb6NameT as CmCode_Name   " & sqlForm

    Public L_Cmb1 As String
    Public L_Cmb2 As String
    Public L_Cmb3 As String
    Public L_Cmb4 As String
    Public L_Cmb5 As String
    Public L_Cmb6 As String

    Public L_Cmb1e As String
    Public L_Cmb2e As String
    Public L_Cmb3e As String
    Public L_Cmb4e As String
    Public L_Cmb5e As String
    Public L_Cmb6e As String

    ''' <summary>
    ''' Default language "T". Any other value makes Lang_ switch to the English-name columns.
    ''' </summary>
    Public Lang As String = "T"

    Public Name_Special1 As String
    Public Name_Special2 As String
    Public Name_Special3 As String

    Public OT1 As String = "1"
    Public OT2 As String = "1.5"
    Public OT3 As String = "2"
    Public OT4 As String = "3"
    Public OT5 As String = "3.5"

    Public HP_D As Integer
    Public HP_M As Integer
    Public D_PM As Integer

    ''' <summary>
    ''' A VB array bound of 20 gives 21 elements, indexed 0 through 20.
    ''' </summary>
    Public Leave(20) As String
    ''' <summary>
    ''' Does nothing when Lang is "T", so calling it after switching back to "T" leaves the English
    ''' text in place. The English branch aliases each ...E column to its ...T name (for example
    ''' FnameE as FnameT). Consumers therefore read the same column names in either language.
    ''' Calling it repeatedly gives the same strings.
    ''' </summary>
    Public Sub Lang_()
        If Lang = "T" Then
        Else
            sqlPerson = " SELECT  PNT_Person.PersonCode + '  ' +  PNM_Initial.InitialE + ' ' + " & _
           " PNT_Person.FnameE + ' ' + " & _
           " PNT_Person.LnameE AS NName," & _
           "PNT_Person.PersonID, PNT_Person.PersonCode,PNT_Person.PersonCardID,  PNT_Person.InitialID,  " & _
           "PNM_Initial.InitialCode,PNM_Initial.InitialE as InitialT,  PNM_Initial.InitialE, " & _
           "PNT_Person.FnameE as FnameT, PNT_Person.LnameE as LnameT,  PNM_Sex.SexE as SexT, PNM_Position.PositionCode, " & _
           " PNM_Position.PositionNameE as PositionNameT,  PNM_Cmb1.Cmb1Code,  PNM_Cmb1.Cmb1NameE as Cmb1NameT, " & _
           " PNM_Cmb6.Cmb6Code,PNM_Cmb6.Cmb6NameE as Cmb6NameT," & _
           " PNM_Cmb4.Cmb4Code, PNM_Cmb4.Cmb4NameE as Cmb4NameT, PNM_Cmb3.Cmb3Code,PNM_Cmb3.Cmb3NameE as Cmb3NameT, " & _
           " PNM_Cmb2.Cmb2Code, PNM_Cmb2.Cmb2NameE as Cmb2NameT, PNM_Cmb5.Cmb5Code,PNM_Cmb5.Cmb5NameE as Cmb5NameT,PNT_Person.SexID  "

            ' Only the fields that read name columns are rewritten. sqlForm and the FROM fragments
            ' have no language-specific columns.
            sqlPersonName = " SELECT  PNM_Initial.InitialE + ' ' + " & _
            " PNT_Person.FnameE + ' ' + " & _
            " PNT_Person.LnameE AS NName," & _
           "PNT_Person.PersonID, PNT_Person.PersonCode,PNT_Person.PersonCardID,  PNT_Person.InitialID,  " & _
           "PNM_Initial.InitialCode,PNM_Initial.InitialE as InitialT,  PNM_Initial.InitialE, " & _
           "PNT_Person.FnameE as FnameT, PNT_Person.LnameE as LnameT,  PNM_Sex.SexE as SexT, PNM_Position.PositionCode, " & _
           " PNM_Position.PositionNameE as PositionNameT,  PNM_Cmb1.Cmb1Code,  PNM_Cmb1.Cmb1NameE as Cmb1NameT, " & _
           " PNM_Cmb6.Cmb6Code,PNM_Cmb6.Cmb6NameE as Cmb6NameT," & _
           " PNM_Cmb4.Cmb4Code, PNM_Cmb4.Cmb4NameE as Cmb4NameT, PNM_Cmb3.Cmb3Code,PNM_Cmb3.Cmb3NameE as Cmb3NameT, " & _
           " PNM_Cmb2.Cmb2Code, PNM_Cmb2.Cmb2NameE as Cmb2NameT, PNM_Cmb5.Cmb5Code,PNM_Cmb5.Cmb5NameE as Cmb5NameT,PNT_Person.SexID   "

            sqlPersonName_Only = " SELECT  PNM_Initial.InitialE + ' ' + " & _
              " PNT_Person.FnameE + ' ' + " & _
              " PNT_Person.LnameE AS NName," & _
              "PNT_Person.PersonID, PNT_Person.PersonCode,PNT_Person.PersonCardID "

            ' Appends the unchanged sqlForm, so the English queries keep the same INNER JOIN
            ' filtering as the Thai ones.
            sqlDistinctCm1 = " SELECT DISTINCT PNM_Cmb1.Cmb1ID as ID, PNM_Cmb1.Cmb1Code as cmCode," & _
     " PNM_Cmb1.Cmb1NameE as cmName , PNM_Cmb1.Cmb1Code + ' ' +  PNM_Cmb1.Cmb1NameE as CmCode_Name  " & sqlForm

            sqlDistinctCm2 = " SELECT DISTINCT PNM_Cmb2.Cmb2ID as ID, PNM_Cmb2.Cmb2Code as cmCode," & _
          " PNM_Cmb2.Cmb2NameE as cmName , PNM_Cmb2.Cmb2Code + ' ' +  PNM_Cmb2.Cmb2NameE as CmCode_Name  " & sqlForm

            sqlDistinctCm3 = " SELECT DISTINCT PNM_Cmb3.Cmb3ID as ID, PNM_Cmb3.Cmb3Code as cmCode," & _
            " PNM_Cmb3.Cmb3NameE as cmName , PNM_Cmb3.Cmb3Code + ' ' +  PNM_Cmb3.Cmb3NameE as CmCode_Name   " & sqlForm

            sqlDistinctCm4 = " SELECT DISTINCT PNM_Cmb4.Cmb4ID as ID, PNM_Cmb4.Cmb4Code as cmCode," & _
       " PNM_Cmb4.Cmb4NameE as cmName , PNM_Cmb4.Cmb4Code + ' ' +  PNM_Cmb4.Cmb4NameE as CmCode_Name   " & sqlForm

            sqlDistinctCm5 = " SELECT DISTINCT PNM_Cmb5.Cmb5ID as ID, PNM_Cmb5.Cmb5Code as cmCode," & _
         " PNM_Cmb5.Cmb5NameE as cmName , PNM_Cmb5.Cmb5Code + ' ' +  PNM_Cmb5.Cmb5NameE as CmCode_Name   " & sqlForm

            sqlDistinctCm6 = " SELECT DISTINCT PNM_Cmb6.Cmb6ID as ID, PNM_Cmb6.Cmb6Code as cmCode," & _
     " PNM_Cmb6.Cmb6NameE as cmName , PNM_Cmb6.Cmb6Code + ' ' +  PNM_Cmb6.Cmb6NameE as CmCode_Name   " & sqlForm


        End If
    End Sub
    ''' <summary>
    ''' Finds the row whose Menu_Code equals MCode and returns the flag picked by Mnu: "V" view, "A"
    ''' add, "E" edit, "D" delete. With duplicate codes, only the first row in the view counts.
    ''' </summary>
    Public Function Ck_MENU_VADE(ByVal MCode As String, ByVal Mnu As String) As Boolean
        ' Stays False when no row matches or Mnu is not one of the four letters, so unknown menus
        ' and actions are denied.
        Dim B_Con As Boolean = False
        Dim Dv As New DataView(ds_MENU.Tables("MENU"))
        Dv.RowFilter = "Menu_Code='" & MCode & "'"
        If Dv.Count > 0 Then

            Select Case Mnu
                Case "V"
                    ' The cell value is converted implicitly to Boolean. A DBNull in the flag
                    ' column would raise an InvalidCastException instead of returning False.
                    B_Con = Dv.Item(0).Item("ckView")

                Case "A"
                    B_Con = Dv.Item(0).Item("ckAdd")

                Case "E"
                    B_Con = Dv.Item(0).Item("ckEdit")

                Case "D"
                    B_Con = Dv.Item(0).Item("CkDel")

            End Select
        End If

        Return B_Con
    End Function

   
    ''' <summary>
    ''' Selects raw ID and date columns from PNT_Person only, with no FROM, so it can follow any
    ''' FROM fragment that includes PNT_Person. Lang_ never rewrites it, so it always returns both
    ''' the T and E name columns.
    ''' </summary>
    Public Sql_Report_Person As String = " SELECT PNT_Person.PersonID, PNT_Person.PersonCode, PNT_Person.PersonCardID, " & _
        "PNT_Person.InitialID, PNT_Person.FnameT, PNT_Person.LnameT, " & _
        "PNT_Person.FnameE, PNT_Person.LnameE, PNT_Person.Cmb1ID, PNT_Person.Cmb2ID, PNT_Person.Cmb3ID, " & _
        "PNT_Person.Cmb4ID, PNT_Person.Cmb5ID, PNT_Person.cmb6ID, " & _
        "PNT_Person.PositionID, " & _
        " PNT_Person.EmpTypeID, PNT_Person.ContractID, PNT_Person.ContractBegin, " & _
        "PNT_Person.ContractExpire, PNT_Person.Age, PNT_Person.BirthDate, PNT_Person.StartDate, " & _
        "PNT_Person.PassDate, PNT_Person.numProof, PNT_Person.EndDate, " & _
        "PNT_Person.WorkOld,PNT_Person.TypeProcessSalary "
End Class
