''' <summary>
''' Loads per-user menu and report permissions for one program into a shared DataSet and answers
''' lookups by menu or report code. Menu_ByUser creates ds_TableMenu_ByUser and its adapter, so it
''' must run before Report_ByUser, which adds a ckReport table to that same DataSet, and before any
''' lookup function. The View functions treat an empty permission table as full access, but once
''' rows exist a missing or unreadable code is denied. The name functions return the English name
''' column, or Nothing when no row answers.
''' </summary>
Module Module_Eco

    
    Public Const ModifyDate As String = "2012-DEC-13"
    
    ' The edition is a build constant: dotnet build -p:Edition=1 gives CyberTraining (frmLogin + FrmMain), the default 2 ECOTraining.
#If Edition = 1 Then
    Public Ck_TypeProgram_Eco As Int32 = 1
#Else
    Public Ck_TypeProgram_Eco As Int32 = 2
#End If

    

    Public ds_TableMenu_ByUser As DataSet
    Public da_TableMenu_ByUser As Mydata

#Region "Funtion_WA_MenuUser"
    ''' <summary>
    ''' Each call replaces the DataSet, which discards permissions from an earlier user or program,
    ''' including any ckReport table.
    ''' </summary>
    Public Sub Menu_ByUser(ByVal Prog As String, ByVal xUserID As String)
        ds_TableMenu_ByUser = New DataSet
        da_TableMenu_ByUser = New Mydata(adoConn, "")
        Dim tmp As DataTable
        Try


            ' Declares ckoldData with a Boolean type before either query loads its 1 or 0 value
            ' into it.
            tmp = New DataTable
            tmp.TableName = "ckMenu"
            tmp.Columns.Add(New DataColumn("ckoldData", GetType(Boolean)))

            ds_TableMenu_ByUser.Tables.Add(tmp)
        Catch ex As Exception

        End Try
        Try
            ds_TableMenu_ByUser.Tables("ckMenu").Clear()
        Catch ex As Exception

        End Try
        ' Doubling single quotes keeps any quote in Prog inside the SQL literal. Val turns the
        ' user ID into a number, so "12" gives 12 and non-numeric text gives 0.
        Dim safeProg As String = Replace(Prog, "'", "''")
        sqlStr = "SELECT ADM_ckMenu_Eco.ckView,ADM_ckMenu_Eco.ckAdd, ADM_ckMenu_Eco.ckEdit,ADM_ckMenu_Eco.CkDel,ADM_ckMenu_Eco.ID_ckADM_Menu, " &
              "ADM_Menu_Eco.ID_Menu, ADM_Menu_Eco.Menu_Prog, ADM_Menu_Eco.Menu_Code, ADM_Menu_Eco.Menu_NameT , ADM_Menu_Eco.Menu_NameE ," &
              "ADM_ckMenu_Eco.ckAdd as tmpckAdd,ADM_ckMenu_Eco.ckEdit as tmpckEdit,ADM_ckMenu_Eco.ckDel as tmpCkDel," &
              "ADM_ckMenu_Eco.ckView as tmpCkView, 1 as ckoldData  " & _
              "FROM  ADM_ckMenu_Eco INNER JOIN  ADM_Menu_Eco ON  ADM_ckMenu_Eco.ID_Menu =  ADM_Menu_Eco.ID_Menu  " & _
              " Where (Menu_Prog = '" & safeProg & "') and  ADM_ckMenu_Eco.ID_User=" & Val(xUserID)

        ' The first fill loads the menus this user has a permission row for, with their real flags
        ' and ckoldData 1.
        da_TableMenu_ByUser.GetDataset(ds_TableMenu_ByUser, sqlStr, "ckMenu")

        ' The second query adds the program's remaining menus, those with no row for this user,
        ' with every flag and ckoldData set to 0. After both fills, ckMenu lists every menu of the
        ' program, and a menu that was never granted reads as not viewable.
        sqlStr = "SELECT 0 as ckView,0 as ckAdd,0 as ckEdit,0 as CkDel, 0 as ID_ckADM_Menu, " &
                "ADM_Menu_Eco.ID_Menu, ADM_Menu_Eco.Menu_Prog, ADM_Menu_Eco.Menu_Code, ADM_Menu_Eco.Menu_NameT , ADM_Menu_Eco.Menu_NameE ," &
                "0 as tmpckAdd,0 as tmpckEdit,0 as tmpCkDel,0 as tmpCkView, 0 as ckoldData   " & _
             "FROM  ADM_Menu_Eco  " & _
             "WHERE (Menu_Prog = '" & safeProg & "') and " & _
             " (ID_Menu NOT IN  " & _
             "(SELECT  ADM_ckMenu_Eco.ID_Menu  " & _
             "FROM  ADM_ckMenu_Eco INNER JOIN  " & _
             " ADM_Menu_Eco ON  ADM_ckMenu_Eco.ID_Menu =  ADM_Menu_Eco.ID_Menu  " & _
             "WHERE ( (Menu_Prog = '" & safeProg & "') and  ADM_ckMenu_Eco.ID_User = " & Val(xUserID) & ")))"
        da_TableMenu_ByUser.GetDataset(ds_TableMenu_ByUser, sqlStr, "ckMenu")
    End Sub
    Public Function Menu_View(ByVal CodeMenu As String) As Boolean
        ' An empty table, such as when the program has no menus, lets every code through.
        ' Otherwise an unknown code stays False.
        If ds_TableMenu_ByUser.Tables("ckMenu").Rows.Count > 0 Then
            Menu_View = False
            Dim r() As DataRow
            r = ds_TableMenu_ByUser.Tables("ckMenu").Select("Menu_Code='" & CodeMenu & "'")
            If r.Length > 0 Then
                Try
                    ' A DBNull ckView makes CBool throw, and the Catch leaves the result False.
                    Menu_View = CBool(r(0).Item("ckView"))
                Catch ex As Exception

                End Try
            End If
        Else
            Menu_View = True
        End If

    End Function

#End Region
#Region "Funtion_Report_MenuUser"
    ''' <summary>
    ''' Relies on the DataSet created by Menu_ByUser. Adding ckReport throws when that DataSet
    ''' already holds the table, and the Catch then reuses the existing table, which Clear empties
    ''' before the refill.
    ''' </summary>
    Public Sub Report_ByUser(ByVal Prog As String, ByVal xUserID As String)
        Try
            Dim tmp As DataTable
            tmp = New DataTable
            tmp.TableName = "ckReport"
            tmp.Columns.Add(New DataColumn("ckoldData", GetType(Boolean)))
            ds_TableMenu_ByUser.Tables.Add(tmp)
        Catch ex As Exception

        End Try
        Try
            ds_TableMenu_ByUser.Tables("ckReport").Clear()
        Catch ex As Exception

        End Try

        Dim safeProg As String = Replace(Prog, "'", "''")
        ' Unlike menus, only reports with a permission row for this user are loaded, so
        ' Report_View denies any other report code once at least one row exists.
        sqlStr = "SELECT ADM_ckReport_Eco.View_Report ,ADM_Report_Eco.*  " & _
             " FROM   ADM_Report_Eco INNER JOIN  ADM_ckReport_Eco ON  ADM_Report_Eco.ID_Report =  ADM_ckReport_Eco.ID_Report  " & _
             " Where (Report_Prog = '" & safeProg & "') and  ADM_ckReport_Eco.ID_User=" & Val(xUserID)
        da_TableMenu_ByUser.GetDataset(ds_TableMenu_ByUser, sqlStr, "ckReport")
    End Sub
    Public Function Report_View(ByVal CodeMenu As String) As Boolean
        If ds_TableMenu_ByUser.Tables("ckReport").Rows.Count > 0 Then
            Report_View = False
            Dim r() As DataRow
            r = ds_TableMenu_ByUser.Tables("ckReport").Select("Report_Code='" & CodeMenu & "'")
            If r.Length > 0 Then
                Try
                    Report_View = CBool(r(0).Item("View_Report"))
                Catch ex As Exception

                End Try
            End If
        Else
            Report_View = True
        End If

    End Function

    ''' <summary>
    ''' Returns Nothing when the table is empty, the code is not found or Report_NameE is DBNull.
    ''' </summary>
    Public Function Report_NameMenu(ByVal CodeMenu As String) As String
        If ds_TableMenu_ByUser.Tables("ckReport").Rows.Count > 0 Then
            Dim r() As DataRow
            r = ds_TableMenu_ByUser.Tables("ckReport").Select("Report_Code='" & CodeMenu & "'")
            If r.Length > 0 Then
                Try
                    Report_NameMenu = CStr(r(0).Item("Report_NameE"))
                Catch ex As Exception

                End Try
            End If
        End If
    End Function
    ''' <summary>
    ''' Works like Report_NameMenu on Menu_NameE. It also answers for menus with no permission row,
    ''' since Menu_ByUser loads those too.
    ''' </summary>
    Public Function Menu_NameMenu(ByVal CodeMenu As String) As String
        If ds_TableMenu_ByUser.Tables("ckMenu").Rows.Count > 0 Then
            Dim r() As DataRow
            r = ds_TableMenu_ByUser.Tables("ckMenu").Select("Menu_Code='" & CodeMenu & "'")
            If r.Length > 0 Then
                Try
                    Menu_NameMenu = CStr(r(0).Item("Menu_NameE"))
                Catch ex As Exception

                End Try
            End If
        End If
    End Function
#End Region

End Module
