' Totals one person's overtime for six categories from the shared dataset ds. GetTime reads the
' row at index x of the Pnt_person table. For each category it adds three column variants each for
' hours, minutes and a B value, then carries minutes into hours so each minute total stays below
' 60. Results go into the form's OT fields rather than being returned, so ds must be filled and x
' set before the call, and callers read the fields afterwards.
Imports System.Data.OleDb
Imports WindowsApplication1.RS
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop


Partial Public Class Frmprtpayroll
    Inherits System.Windows.Forms.Form

#Region "Property"
#End Region
  

#Region "Formload"


    ''' <summary>
    ''' Expects x to be a valid row index of Pnt_person; an out-of-range x throws.
    ''' </summary>
    Private Sub GetTime()
        ' Appending an empty string turns a DBNull field into an empty string, which Val reads as
        ' 0, and Val parses only the leading number of any text. DataTable column lookups fall
        ' back to ignoring case, so spellings such as OT1wh_H and OT1WH_M still resolve.
        OT1H = Val(ds.Tables("Pnt_person").Rows(x)("OT1N_H") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT1wh_H") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT1h_H") & "")
        OT1M = Val(ds.Tables("Pnt_person").Rows(x)("OT1N_M") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT1WH_M") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT1H_M") & "")
        ' B totals are only summed and get no carry step.
        OT1B = Val(ds.Tables("Pnt_person").Rows(x)("OT1N_B") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT1WH_B") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT1H_B") & "")

        ' Carry whole hours out of the minute sum: minutes 50, 40 and 35 give 125, Int(125/60)
        ' adds 2 hours, and Mod leaves 5 minutes.
        OT1H += Int(OT1M / 60)
        OT1M = OT1M Mod 60

        OT2H = Val(ds.Tables("Pnt_person").Rows(x)("OT2N_H") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT2wh_H") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT2h_H") & "")
        OT2M = Val(ds.Tables("Pnt_person").Rows(x)("OT2N_M") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT2WH_M") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT2H_M") & "")
        OT2B = Val(ds.Tables("Pnt_person").Rows(x)("OT2N_B") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT2WH_B") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT2H_B") & "")
        OT2H += Int(OT2M / 60)
        OT2M = OT2M Mod 60

        OT3H = Val(ds.Tables("Pnt_person").Rows(x)("OT3N_H") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT3wh_H") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT3h_H") & "")
        OT3M = Val(ds.Tables("Pnt_person").Rows(x)("OT3N_M") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT3WH_M") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT3H_M") & "")
        OT3B = Val(ds.Tables("Pnt_person").Rows(x)("OT3N_B") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT3WH_B") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT3H_B") & "")
        OT3H += Int(OT3M / 60)
        OT3M = OT3M Mod 60

        OT4H = Val(ds.Tables("Pnt_person").Rows(x)("OT4N_H") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT4wh_H") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT4h_H") & "")
        OT4M = Val(ds.Tables("Pnt_person").Rows(x)("OT4N_M") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT4WH_M") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT4H_M") & "")
        OT4B = Val(ds.Tables("Pnt_person").Rows(x)("OT4N_B") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT4WH_B") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT4H_B") & "")
        OT4H += Int(OT4M / 60)
        OT4M = OT4M Mod 60

        OT5H = Val(ds.Tables("Pnt_person").Rows(x)("OT5N_H") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT5wh_H") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT5h_H") & "")
        OT5M = Val(ds.Tables("Pnt_person").Rows(x)("OT5N_M") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT5WH_M") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT5H_M") & "")
        OT5B = Val(ds.Tables("Pnt_person").Rows(x)("OT5N_B") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT5WH_B") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT5H_B") & "")
        OT5H += Int(OT5M / 60)
        OT5M = OT5M Mod 60

        OT6H = Val(ds.Tables("Pnt_person").Rows(x)("OT6N_H") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT6wh_H") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT6h_H") & "")
        OT6M = Val(ds.Tables("Pnt_person").Rows(x)("OT6N_M") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT6WH_M") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT6H_M") & "")
        OT6B = Val(ds.Tables("Pnt_person").Rows(x)("OT6N_B") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT6WH_B") & "") + Val(ds.Tables("Pnt_person").Rows(x)("OT6H_B") & "")
        OT6H += Int(OT6M / 60)
        ' The same sum-then-carry pattern repeats for OT2 through OT6, so another category would
        ' need its own block like these.
        OT6M = OT6M Mod 60
    End Sub

 

#End Region


End Class
