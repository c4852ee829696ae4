Imports System.Data.SqlClient
Public Class CkCountUser
    ''' <summary>
    ''' Holds the "Count" and "TAM_ConfigProgramTime" tables; each refresh clears a table and
    ''' refills it.
    ''' </summary>
    Private ds_Count As New DataSet
    Private da_Count As New Mydata(adoConn)
    ''' <summary>
    ''' Set by CDKEY_ and Load_Data; stays 0 when no config row exists or the key check fails.
    ''' </summary>
    Public CkProgram As Integer
    Public MsgT As String

    Public CkConSql As New SqlConnection(sqlcon)


    Public Function CkCount(ByVal DB_NAME As String) As Integer

        Dim j%
        Dim dRow As DataRow
        ' Refreshes CkProgram on every count.
        Call Load_Data()
        Try
            ' On the first call the table does not exist yet, so the exception is swallowed.
            ds_Count.Tables("Count").Clear()
        Catch ex As Exception
        End Try
        Try

            ' Counts distinct client hosts on the named database, skipping sessions with a blank
            ' hostname or net address.
            sqlStr = "select distinct hostname,db_name(dbid) db  from  master.dbo.sysprocesses  where db_name(dbid) = '" & Replace(DB_NAME, "'", "''") & "' and   (hostname <>'' and net_address<>'') group by hostname,db_name(dbid) "
            da_Count.GetDataset(ds_Count, sqlStr, "Count")
            CkCount = ds_Count.Tables("Count").Rows.Count
            MsgT = ""
            For Each dRow In ds_Count.Tables("Count").Rows
                j = j + 1
                ' Builds a numbered list, one host per line, e.g. "  1  PC01   ".
                MsgT = MsgT & "  " & j & "  " & dRow("hostname") & "   " & vbNewLine

            Next
        Catch ex As Exception
            ' MsgT may still hold a partial list here.
            CkCount = 0

        End Try


    End Function

    Public Sub Load_Data()
        Try
            ds_Count.Tables("TAM_ConfigProgramTime").Clear()
        Catch ex As Exception
        End Try
        Try
            sqlStr = "SELECT  TAM_ConfigProgramTime.*  FROM TAM_ConfigProgramTime "
            da_Count.GetDataset(ds_Count, sqlStr, "TAM_ConfigProgramTime")

            If ds_Count.Tables("TAM_ConfigProgramTime").Rows.Count > 0 Then
                ' A KeyCode without a "-" segment throws inside CDKEY_, which the Catch below
                ' turns into CkProgram 0.
                Call CDKEY_(ds_Count.Tables("TAM_ConfigProgramTime").Rows(0)("KeyCode") & "")
                ' Runs after CDKEY_, so a matching Type_Process overrides the key result.
                If Val(ds_Count.Tables("TAM_ConfigProgramTime").Rows(0)("Type_Process") & "") = 65 Then CkProgram = 39  'UserTapClock
                If Val(ds_Count.Tables("TAM_ConfigProgramTime").Rows(0)("Type_Process") & "") = 79 Then CkProgram = 23  'Clock
                If Val(ds_Count.Tables("TAM_ConfigProgramTime").Rows(0)("Type_Process") & "") = 123 Then CkProgram = 29  'UserManual_CopyTime
            Else
                CkProgram = 0
            End If
        Catch ex As Exception
            CkProgram = 0

        End Try
    End Sub

    Function CDKEY_(ByVal Str As String)
        Dim ArrayStr() As String
        Dim TmpStr As String
        Dim TmpData As Integer

        ' Only the second "-" segment is checked.
        ArrayStr = Split(Str.Trim(), "-")
        If Asc(ArrayStr(1).Substring(0).ToUpper) >= Asc("1") And Asc(ArrayStr(1).Substring(0).ToUpper) <= Asc("Z") Then
            TmpData = Asc(ArrayStr(1).Substring(0).ToUpper) Mod 10

            ' Asc reads only the first character of each Substring, so this compares characters 1
            ' and 2.
            If TmpData = Asc(ArrayStr(1).Substring(1).ToUpper) Mod 10 Then
                TmpData = TmpData + Asc(ArrayStr(1).Substring(2)) Mod 10

                ' Characters 4 and 5 must spell the sum of character 1's code mod 10 and character
                ' 3's code mod 10, e.g. "A" adds 5.
                If TmpData = Val(ArrayStr(1).Substring(3, 2)) Then
                    CkProgram = TmpData
                Else
                    CkProgram = 0
                End If
            Else
                CkProgram = 0
            End If
        Else
            CkProgram = 0
        End If
    End Function


    Public Sub cmdConnection()
        ' Replaces any earlier connection object before opening.
        CkConSql = New SqlConnection(sqlcon)
        CkConSql.Open()
    End Sub
    Public Sub Close()
        CkConSql.Close()
    End Sub
End Class
