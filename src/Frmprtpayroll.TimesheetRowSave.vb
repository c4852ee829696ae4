' Writes one person's timesheet row from the in-memory person table into the PRT_TimeSheet table,
' as an Insert or an Update. The caller sets the form-level state this depends on: the lookup
' table "f" in dsF, the row index x into the "Pnt_person" table of ds, and the form-level
' OT1H…OT6M / OT1B…OT6B values. If table "f" is empty a new row is inserted; if it has any row,
' the matching row is updated by person, year, month, period and status type. Both branches drive
' the shared cExecute helper in the same order: statement text, cmdConnection, every parameter in
' column order, Transaction, ExecuteNonQuery. The result is left in the form field ChkUpdate, and
' a failure rolls back, is traced and ends in an error box.
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports DA = iAnywhere.Data.AsaClient
Partial Public Class Frmprtpayroll
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves row x of ds.Tables("Pnt_person") and sets ChkUpdate to True on success or False on any
    ''' exception. It takes no arguments and returns nothing. Every input is form-level state, so x,
    ''' ds, dsF and the OT* values must be filled before the call. The Insert and Update branches
    ''' send the same source values, but in a different order, because the Update puts its five key
    ''' columns last to match its WHERE clause.
    ''' </summary>
    Private Sub SaveData()
        ' Everything from building the statement to executing it is inside the Try. An exception
        ' thrown by a single missing column or a bad parameter value therefore ends the whole save
        ' and goes through the rollback in the Catch.
        Try
            ' The branch depends only on the row count of dsF table "f", not on its contents. Zero
            ' rows sends the person row as a new record; one or more rows updates the existing
            ' record. The table must already hold the lookup result for this same person and
            ' period, or the wrong branch is taken.
            If dsF.Tables("f").Rows.Count = 0 Then
                ' The 144 unnamed ? markers line up with the 144 columns in this list by position.
                ' Every parameter call below must therefore keep the same order as the columns
                ' here. Note that PersonID through StatusType sit in the middle of the list
                ' (positions 53–57), between Special4 and OT6H.
                cmdsqlStr = "Insert PRT_TimeSheet (WorkD,WorkH,WorkM,WorkB,WorkHoliday,WorkDec,HoliDayNoPay,HolidayPay,AbsentD,AbsentH,AbsentM,AbsentB,LeaveID,LeaveIH,LeaveIM,LeaveIB,LeaveDD,LeaveDH,LeaveDM,LeaveDB,LateH,LateM,LateB,EarlyH,EarlyM,EarlyB,OT1H,OT1M,OT1B,OT2H,OT2M,OT2B,OT3H,OT3M,OT3B,OT4H,OT4M,OT4B,OT5H,OT5M,OT5B,OT6B,ShiftN,ShiftOT,ShiftOVOT,FoodN,FoodOT,FoodOVOT,Special1,Special2,Special3,Special4,  PersonID,TSYear,TSMonth,TSPeriod,StatusType,OT6H,OT6M,OT1N_H,OT1N_M,OT1N_B,OT2N_H,OT2N_M,OT2N_B,OT3N_H,OT3N_M,OT3N_B,OT4N_H,OT4N_M,OT4N_B,OT5N_H,OT5N_M,OT5N_B,OT6N_H,OT6N_M,OT6N_B,OT1WH_H,OT1WH_M,OT1WH_B,OT2WH_H,OT2WH_M,OT2WH_B,OT3WH_H,OT3WH_M,OT3WH_B,OT4WH_H,OT4WH_M,OT4WH_B,OT5WH_H,OT5WH_M,OT5WH_B,OT6WH_H,OT6WH_M,OT6WH_B,OT1H_H,OT1H_M,OT1H_B,OT2H_H,OT2H_M,OT2H_B,OT3H_H,OT3H_M,OT3H_B,OT4H_H,OT4H_M,OT4H_B,OT5H_H,OT5H_M,OT5H_B,OT6H_H,OT6H_M,OT6H_B,SDate,TDate , OTTDK_03H , OTTDK_03M ,OTTDK_05H , OTTDK_05M , SDateOT , TDateOT ,L1,L2,L3,L4,L5,L6,L7,L8,L9,L10,L11,L12,L13,L14,L15,L16,L17,L18,L19,L20,Start_EndDate,SummerLeave , SumABS )  values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,? ,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,? ,? , ? )"

                ' The statement text is assigned before cmdConnection is called, and all
                ' parameters are added after it. Both branches keep this order.
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                ' Numeric columns are read as Val(value & ""). A DBNull or empty cell becomes ""
                ' and then 0, so missing numbers are saved as zero rather than raising an error.
                ' Val also takes only the leading number, so "12x" becomes 12. The result is a
                ' Double whichever type code ("I" or "DO") is passed.
                cExecute.sqlParameter_Value("@p1", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("WorkD") & ""))
                cExecute.sqlParameter_Value("@p2", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("WorkH") & ""))
                cExecute.sqlParameter_Value("@p3", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("WorkM") & ""))
                ' Within each group the H and M values go with type code "I" and the B value goes
                ' with "DO". The same pattern repeats for Work, Absent, LeaveI, LeaveD, Late,
                ' Early and every OT group below.
                cExecute.sqlParameter_Value("@p4", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("WorkB") & ""))
                cExecute.sqlParameter_Value("@p5", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("WorkHoliday") & ""))
                cExecute.sqlParameter_Value("@p6", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("WorkDec") & ""))
                cExecute.sqlParameter_Value("@p7", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("HoliDayNoPay") & ""))
                cExecute.sqlParameter_Value("@p8", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("HoliDayPay") & ""))
                cExecute.sqlParameter_Value("@p9", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("AbsentD") & ""))
                cExecute.sqlParameter_Value("@p10", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("AbsentH") & ""))
                cExecute.sqlParameter_Value("@p11", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("AbsentM") & ""))
                cExecute.sqlParameter_Value("@p12", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("AbsentB") & ""))
                ' LeaveID through LeaveDB are two four-value groups (D, H, M, B), in the same
                ' shape as the Work and Absent groups above.
                cExecute.sqlParameter_Value("@p13", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("LeaveID") & ""))
                cExecute.sqlParameter_Value("@p14", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("LeaveIH") & ""))
                cExecute.sqlParameter_Value("@p15", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("LeaveIM") & ""))
                cExecute.sqlParameter_Value("@p16", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("LeaveIB") & ""))
                cExecute.sqlParameter_Value("@p17", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("LeaveDD") & ""))
                cExecute.sqlParameter_Value("@p18", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("LeaveDH") & ""))
                cExecute.sqlParameter_Value("@p19", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("LeaveDM") & ""))
                cExecute.sqlParameter_Value("@p20", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("LeaveDB") & ""))
                cExecute.sqlParameter_Value("@p21", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("LateH") & ""))
                cExecute.sqlParameter_Value("@p22", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("LateM") & ""))
                cExecute.sqlParameter_Value("@p23", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("LateB") & ""))
                cExecute.sqlParameter_Value("@p24", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("EarlyH") & ""))
                cExecute.sqlParameter_Value("@p25", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("EarlyM") & ""))
                cExecute.sqlParameter_Value("@p26", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("EarlyB") & ""))
                ' OT1H through OT5B, and OT6B, come from form-level variables, not from the person
                ' row. Whatever computed them must have run for this same row x before SaveData.
                ' Concatenating with "" turns Nothing into "" and so into 0.
                cExecute.sqlParameter_Value("@p27", "I", Val(OT1H & ""))
                cExecute.sqlParameter_Value("@p28", "I", Val(OT1M & ""))
                cExecute.sqlParameter_Value("@p29", "DO", Val(OT1B & ""))
                cExecute.sqlParameter_Value("@p30", "I", Val(OT2H & ""))
                cExecute.sqlParameter_Value("@p31", "I", Val(OT2M & ""))
                cExecute.sqlParameter_Value("@p32", "DO", Val(OT2B & ""))
                cExecute.sqlParameter_Value("@p33", "I", Val(OT3H & ""))
                cExecute.sqlParameter_Value("@p34", "I", Val(OT3M & ""))
                cExecute.sqlParameter_Value("@p35", "DO", Val(OT3B & ""))
                cExecute.sqlParameter_Value("@p36", "I", Val(OT4H & ""))
                cExecute.sqlParameter_Value("@p37", "I", Val(OT4M & ""))
                cExecute.sqlParameter_Value("@p38", "DO", Val(OT4B & ""))
                cExecute.sqlParameter_Value("@p39", "I", Val(OT5H & ""))
                cExecute.sqlParameter_Value("@p40", "I", Val(OT5M & ""))
                cExecute.sqlParameter_Value("@p41", "DO", Val(OT5B & ""))
                ' OT6B is sent here, straight after OT5B, because the column list puts OT6B before
                ' ShiftN. OT6H and OT6M come later, at @p58 and @p59, after the key columns.
                cExecute.sqlParameter_Value("@p42", "DO", Val(OT6B & ""))
                ' The Shift, Food and Special values all use "DO", including the ones with
                ' whole-number-looking names. This matches the B-type columns rather than the H/M
                ' columns.
                cExecute.sqlParameter_Value("@p43", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("ShiftN") & ""))
                cExecute.sqlParameter_Value("@p44", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("ShiftOT") & ""))
                cExecute.sqlParameter_Value("@p45", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("ShiftOVOT") & ""))
                cExecute.sqlParameter_Value("@p46", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("FoodN") & ""))
                cExecute.sqlParameter_Value("@p47", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("FoodOT") & ""))
                cExecute.sqlParameter_Value("@p48", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("FoodOVOT") & ""))
                cExecute.sqlParameter_Value("@p49", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("Special1") & ""))
                cExecute.sqlParameter_Value("@p50", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("Special2") & ""))
                cExecute.sqlParameter_Value("@p51", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("Special3") & ""))
                cExecute.sqlParameter_Value("@p52", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("Special4") & ""))
                ' The five key values are trimmed strings rather than Val numbers. PersonID uses
                ' type code "NM" and the other four use "NV". A DBNull key becomes an empty string
                ' here rather than a null.
                cExecute.sqlParameter_Value("@p53", "NM", Trim(ds.Tables("Pnt_person").Rows(x).Item("personid") & ""))
                cExecute.sqlParameter_Value("@p54", "NV", Trim(ds.Tables("Pnt_person").Rows(x).Item("TSYear") & ""))
                cExecute.sqlParameter_Value("@p55", "NV", Trim(ds.Tables("Pnt_person").Rows(x).Item("TSMonth") & ""))
                cExecute.sqlParameter_Value("@p56", "NV", Trim(ds.Tables("Pnt_person").Rows(x).Item("TSPeriod") & ""))
                cExecute.sqlParameter_Value("@p57", "NV", Trim(ds.Tables("Pnt_person").Rows(x).Item("StatusType") & ""))
                ' These two form-level values finish the base OT6 group. Their place in the call
                ' order follows their position after StatusType in the column list.
                cExecute.sqlParameter_Value("@p58", "I", Val(OT6H & ""))
                cExecute.sqlParameter_Value("@p59", "I", Val(OT6M & ""))
                ' The next three blocks send OT1–OT6 in the N, WH and H variants. Each variant is
                ' six H/M/B triples read straight from the person row, in the order OT1N_H,
                ' OT1N_M, OT1N_B … OT6N_B. That gives 18 parameters per variant.
                cExecute.sqlParameter_Value("@p60", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT1N_H") & ""))
                cExecute.sqlParameter_Value("@p61", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT1N_M") & ""))
                cExecute.sqlParameter_Value("@p62", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT1N_B") & ""))
                cExecute.sqlParameter_Value("@p63", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT2N_H") & ""))
                cExecute.sqlParameter_Value("@p64", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT2N_M") & ""))
                cExecute.sqlParameter_Value("@p65", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT2N_B") & ""))
                cExecute.sqlParameter_Value("@p66", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT3N_H") & ""))
                cExecute.sqlParameter_Value("@p67", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT3N_M") & ""))
                cExecute.sqlParameter_Value("@p68", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT3N_B") & ""))
                cExecute.sqlParameter_Value("@p69", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT4N_H") & ""))
                cExecute.sqlParameter_Value("@p70", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT4N_M") & ""))
                cExecute.sqlParameter_Value("@p71", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT4N_B") & ""))
                cExecute.sqlParameter_Value("@p72", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT5N_H") & ""))
                cExecute.sqlParameter_Value("@p73", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT5N_M") & ""))
                cExecute.sqlParameter_Value("@p74", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT5N_B") & ""))
                cExecute.sqlParameter_Value("@p75", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT6N_H") & ""))
                cExecute.sqlParameter_Value("@p76", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT6N_M") & ""))
                cExecute.sqlParameter_Value("@p77", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT6N_B") & ""))
                ' This is the WH variant, which covers @p78 to @p95 in the same H, M, B triple
                ' layout as the N variant above.
                cExecute.sqlParameter_Value("@p78", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT1WH_H") & ""))
                cExecute.sqlParameter_Value("@p79", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT1WH_M") & ""))
                cExecute.sqlParameter_Value("@p80", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT1WH_B") & ""))
                cExecute.sqlParameter_Value("@p81", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT2WH_H") & ""))
                cExecute.sqlParameter_Value("@p82", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT2WH_M") & ""))
                cExecute.sqlParameter_Value("@p83", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT2WH_B") & ""))
                cExecute.sqlParameter_Value("@p84", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT3WH_H") & ""))
                cExecute.sqlParameter_Value("@p85", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT3WH_M") & ""))
                cExecute.sqlParameter_Value("@p86", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT3WH_B") & ""))
                cExecute.sqlParameter_Value("@p87", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT4WH_H") & ""))
                cExecute.sqlParameter_Value("@p88", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT4WH_M") & ""))
                cExecute.sqlParameter_Value("@p89", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT4WH_B") & ""))
                cExecute.sqlParameter_Value("@p90", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT5WH_H") & ""))
                cExecute.sqlParameter_Value("@p91", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT5WH_M") & ""))
                cExecute.sqlParameter_Value("@p92", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT5WH_B") & ""))
                cExecute.sqlParameter_Value("@p93", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT6WH_H") & ""))
                cExecute.sqlParameter_Value("@p94", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT6WH_M") & ""))
                cExecute.sqlParameter_Value("@p95", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT6WH_B") & ""))
                ' This is the H variant, covering @p96 to @p113. These columns are named OTn +
                ' "H_" + letter and are separate from the form-level OTnH values sent at @p27
                ' onward.
                cExecute.sqlParameter_Value("@p96", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT1H_H") & ""))
                cExecute.sqlParameter_Value("@p97", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT1H_M") & ""))
                cExecute.sqlParameter_Value("@p98", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT1H_B") & ""))
                cExecute.sqlParameter_Value("@p99", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT2H_H") & ""))
                cExecute.sqlParameter_Value("@p100", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT2H_M") & ""))
                cExecute.sqlParameter_Value("@p101", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT2H_B") & ""))
                cExecute.sqlParameter_Value("@p102", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT3H_H") & ""))
                cExecute.sqlParameter_Value("@p103", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT3H_M") & ""))
                cExecute.sqlParameter_Value("@p104", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT3H_B") & ""))
                cExecute.sqlParameter_Value("@p105", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT4H_H") & ""))
                cExecute.sqlParameter_Value("@p106", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT4H_M") & ""))
                cExecute.sqlParameter_Value("@p107", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT4H_B") & ""))
                cExecute.sqlParameter_Value("@p108", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT5H_H") & ""))
                cExecute.sqlParameter_Value("@p109", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT5H_M") & ""))
                cExecute.sqlParameter_Value("@p110", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT5H_B") & ""))
                cExecute.sqlParameter_Value("@p111", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT6H_H") & ""))
                cExecute.sqlParameter_Value("@p112", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT6H_M") & ""))
                cExecute.sqlParameter_Value("@p113", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT6H_B") & ""))
                ' SDate and TDate are passed as the raw cell objects, without Val or Trim. A
                ' DBNull in either is handed to the parameter unchanged.
                cExecute.sqlParameter_Value("@p114", "D", ds.Tables("Pnt_person").Rows(x).Item("SDate"))
                cExecute.sqlParameter_Value("@p115", "D", ds.Tables("Pnt_person").Rows(x).Item("TDate"))
                ' The OTTDK_03 and OTTDK_05 hour and minute values are integers. An empty cell
                ' becomes 0, the same as the other Val-converted columns.
                cExecute.sqlParameter_Value("@p116", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OTTDK_03H") & ""))
                cExecute.sqlParameter_Value("@p117", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OTTDK_03M") & ""))
                cExecute.sqlParameter_Value("@p118", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OTTDK_05H") & ""))
                cExecute.sqlParameter_Value("@p119", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OTTDK_05M") & ""))
                ' The SDateOT column takes SDateEOT when it is present and otherwise copies SDate.
                ' For example, a row with SDateEOT = DBNull and SDate = the first day of the
                ' period stores that same first day in both SDate and SDateOT.
                If IsDBNull(ds.Tables("Pnt_person").Rows(x).Item("SDateEOT")) = True Then
                    cExecute.sqlParameter_Value("@p120", "D", ds.Tables("Pnt_person").Rows(x).Item("SDate"))
                Else
                    cExecute.sqlParameter_Value("@p120", "D", ds.Tables("Pnt_person").Rows(x).Item("SDateEOT"))
                End If

                ' TDateOT works the same way. It uses EDateEOT when present and otherwise falls
                ' back to TDate, so a row with no EDateEOT stores TDate twice.
                If IsDBNull(ds.Tables("Pnt_person").Rows(x).Item("EDateEOT")) = True Then
                    cExecute.sqlParameter_Value("@p121", "D", ds.Tables("Pnt_person").Rows(x).Item("TDate"))
                Else
                    cExecute.sqlParameter_Value("@p121", "D", ds.Tables("Pnt_person").Rows(x).Item("EDateEOT"))
                End If
                ' L1 through L20 are passed as raw cell objects with type code "NV". They are not
                ' trimmed, and null is not turned into "", so DBNull and surrounding spaces reach
                ' the database as they are.
                cExecute.sqlParameter_Value("@p122", "NV", ds.Tables("Pnt_person").Rows(x).Item("L1"))
                cExecute.sqlParameter_Value("@p123", "NV", ds.Tables("Pnt_person").Rows(x).Item("L2"))
                cExecute.sqlParameter_Value("@p124", "NV", ds.Tables("Pnt_person").Rows(x).Item("L3"))
                cExecute.sqlParameter_Value("@p125", "NV", ds.Tables("Pnt_person").Rows(x).Item("L4"))
                cExecute.sqlParameter_Value("@p126", "NV", ds.Tables("Pnt_person").Rows(x).Item("L5"))
                cExecute.sqlParameter_Value("@p127", "NV", ds.Tables("Pnt_person").Rows(x).Item("L6"))
                cExecute.sqlParameter_Value("@p128", "NV", ds.Tables("Pnt_person").Rows(x).Item("L7"))
                cExecute.sqlParameter_Value("@p129", "NV", ds.Tables("Pnt_person").Rows(x).Item("L8"))
                cExecute.sqlParameter_Value("@p130", "NV", ds.Tables("Pnt_person").Rows(x).Item("L9"))
                cExecute.sqlParameter_Value("@p131", "NV", ds.Tables("Pnt_person").Rows(x).Item("L10"))
                cExecute.sqlParameter_Value("@p132", "NV", ds.Tables("Pnt_person").Rows(x).Item("L11"))
                cExecute.sqlParameter_Value("@p133", "NV", ds.Tables("Pnt_person").Rows(x).Item("L12"))
                cExecute.sqlParameter_Value("@p134", "NV", ds.Tables("Pnt_person").Rows(x).Item("L13"))
                cExecute.sqlParameter_Value("@p135", "NV", ds.Tables("Pnt_person").Rows(x).Item("L14"))
                cExecute.sqlParameter_Value("@p136", "NV", ds.Tables("Pnt_person").Rows(x).Item("L15"))
                cExecute.sqlParameter_Value("@p137", "NV", ds.Tables("Pnt_person").Rows(x).Item("L16"))
                cExecute.sqlParameter_Value("@p138", "NV", ds.Tables("Pnt_person").Rows(x).Item("L17"))
                cExecute.sqlParameter_Value("@p139", "NV", ds.Tables("Pnt_person").Rows(x).Item("L18"))
                cExecute.sqlParameter_Value("@p140", "NV", ds.Tables("Pnt_person").Rows(x).Item("L19"))
                cExecute.sqlParameter_Value("@p141", "NV", ds.Tables("Pnt_person").Rows(x).Item("L20"))
                ' Start_EndDate, SummerLeave and SumABS are the last three columns. They are also
                ' passed raw as "NV", so a numeric-looking SumABS is sent as whatever object the
                ' cell holds.
                cExecute.sqlParameter_Value("@p142", "NV", ds.Tables("Pnt_person").Rows(x).Item("Start_EndDate"))
                cExecute.sqlParameter_Value("@p143", "NV", ds.Tables("Pnt_person").Rows(x).Item("SummerLeave"))
                cExecute.sqlParameter_Value("@p144", "NV", ds.Tables("Pnt_person").Rows(x).Item("SumABS"))
                ' Transaction is called only after all 144 values are attached and just before
                ' execution. If building a parameter throws earlier, the Catch calls Rollback
                ' before this line has run.
                cExecute.Transaction()
                ' Runs the Insert. If it throws, for example because a row with the same key
                ' already exists, control goes to the Catch and ChkUpdate ends up False.
                cExecute.ExecuteNonQuery()
            Else
                ' The SET list holds the same 139 non-key columns as the Insert, in the same
                ' relative order. The five key columns move to the WHERE clause, so the total is
                ' again 144 positional markers. The last five parameters must be PersonID, TSYear,
                ' TSMonth, TSPeriod and StatusType in that order. Zero matching rows updates
                ' nothing, and the code does not treat that as a failure.
                cmdsqlStr = "Update PRT_TimeSheet Set WorkD=?,WorkH=?,WorkM=?,WorkB=?,WorkHoliday=?,WorkDec=?,HoliDayNoPay=?,HolidayPay=?,AbsentD=?,AbsentH=?,AbsentM=?,AbsentB=?,LeaveID=?,LeaveIH=?,LeaveIM=?,LeaveIB=?,LeaveDD=?,LeaveDH=?,LeaveDM=?,LeaveDB=?,LateH=?,LateM=?,LateB=?,EarlyH=?,EarlyM=?,EarlyB=?,OT1H=?,OT1M=?,OT1B=?,OT2H=?,OT2M=?,OT2B=?,OT3H=?,OT3M=?,OT3B=?,OT4H=?,OT4M=?,OT4B=?,OT5H=?,OT5M=?,OT5B=?,OT6B=?,ShiftN=?,ShiftOT=?,ShiftOVOT=?,FoodN=?,FoodOT=?,FoodOVOT=?,Special1=?,Special2=?,Special3=?,Special4=? ,OT6H=?,OT6M=?,OT1N_H=?,OT1N_M=?,OT1N_B=?,OT2N_H=?,OT2N_M=?,OT2N_B=?,OT3N_H=?,OT3N_M=?,OT3N_B=?,OT4N_H=?,OT4N_M=?,OT4N_B=?,OT5N_H=?,OT5N_M=?,OT5N_B=?,OT6N_H=?,OT6N_M=?,OT6N_B=?,OT1WH_H=?,OT1WH_M=?,OT1WH_B=?,OT2WH_H=?,OT2WH_M=?,OT2WH_B=?,OT3WH_H=?,OT3WH_M=?,OT3WH_B=?,OT4WH_H=?,OT4WH_M=?,OT4WH_B=?,OT5WH_H=?,OT5WH_M=?,OT5WH_B=?,OT6WH_H=?,OT6WH_M=?,OT6WH_B=?,OT1H_H=?,OT1H_M=?,OT1H_B=?,OT2H_H=?,OT2H_M=?,OT2H_B=?,OT3H_H=?,OT3H_M=?,OT3H_B=?,OT4H_H=?,OT4H_M=?,OT4H_B=?,OT5H_H=?,OT5H_M=?,OT5H_B=?,OT6H_H=?,OT6H_M=?,OT6H_B=?,SDate=?,TDate=? ,OTTDK_03H = ?  , OTTDK_03M = ?,OTTDK_05H = ? , OTTDK_05M = ? ,SDateOT = ?  , TDateOT = ?  ,L1  = ?  ,L2 = ?  ,L3 = ?  ,L4 = ?  ,L5 = ?  ,L6 = ?  ,L7 = ?  ,L8 = ?  ,L9 = ?  ,L10 = ?  ,L11 = ?  ,L12 = ?  ,L13 = ?  ,L14 = ?  ,L15 = ?  ,L16 = ?  ,L17 = ?  ,L18 = ?  ,L19 = ?  ,L20 = ?  ,Start_EndDate = ?  ,SummerLeave = ?  , SumABS = ?   where PRT_TimeSheet.PersonID= ?  and PRT_TimeSheet.TSYear= ? and PRT_TimeSheet.TSMonth= ? and PRT_TimeSheet.TSPeriod= ?  and PRT_TimeSheet.StatusType = ? "

                ' The setup order is the same as in the Insert branch: statement text, then
                ' cmdConnection, then the parameters.
                cExecute.sqlStr = cmdsqlStr
                cExecute.cmdConnection()
                ' @p1 to @p52 are identical to the Insert branch, from WorkD through Special4.
                ' Only the parameters after Special4 are numbered differently.
                cExecute.sqlParameter_Value("@p1", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("WorkD") & ""))
                cExecute.sqlParameter_Value("@p2", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("WorkH") & ""))
                cExecute.sqlParameter_Value("@p3", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("WorkM") & ""))
                cExecute.sqlParameter_Value("@p4", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("WorkB") & ""))
                cExecute.sqlParameter_Value("@p5", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("WorkHoliday") & ""))
                cExecute.sqlParameter_Value("@p6", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("WorkDec") & ""))
                cExecute.sqlParameter_Value("@p7", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("HoliDayNoPay") & ""))
                cExecute.sqlParameter_Value("@p8", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("HoliDayPay") & ""))
                cExecute.sqlParameter_Value("@p9", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("AbsentD") & ""))
                cExecute.sqlParameter_Value("@p10", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("AbsentH") & ""))
                cExecute.sqlParameter_Value("@p11", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("AbsentM") & ""))
                cExecute.sqlParameter_Value("@p12", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("AbsentB") & ""))
                cExecute.sqlParameter_Value("@p13", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("LeaveID") & ""))
                cExecute.sqlParameter_Value("@p14", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("LeaveIH") & ""))
                cExecute.sqlParameter_Value("@p15", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("LeaveIM") & ""))
                cExecute.sqlParameter_Value("@p16", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("LeaveIB") & ""))
                cExecute.sqlParameter_Value("@p17", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("LeaveDD") & ""))
                cExecute.sqlParameter_Value("@p18", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("LeaveDH") & ""))
                cExecute.sqlParameter_Value("@p19", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("LeaveDM") & ""))
                cExecute.sqlParameter_Value("@p20", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("LeaveDB") & ""))
                cExecute.sqlParameter_Value("@p21", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("LateH") & ""))
                cExecute.sqlParameter_Value("@p22", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("LateM") & ""))
                cExecute.sqlParameter_Value("@p23", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("LateB") & ""))
                cExecute.sqlParameter_Value("@p24", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("EarlyH") & ""))
                cExecute.sqlParameter_Value("@p25", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("EarlyM") & ""))
                cExecute.sqlParameter_Value("@p26", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("EarlyB") & ""))
                ' These form-level OT values must hold the same figures that the Insert branch
                ' would send. Both branches read the same variables.
                cExecute.sqlParameter_Value("@p27", "I", Val(OT1H & ""))
                cExecute.sqlParameter_Value("@p28", "I", Val(OT1M & ""))
                cExecute.sqlParameter_Value("@p29", "DO", Val(OT1B & ""))
                cExecute.sqlParameter_Value("@p30", "I", Val(OT2H & ""))
                cExecute.sqlParameter_Value("@p31", "I", Val(OT2M & ""))
                cExecute.sqlParameter_Value("@p32", "DO", Val(OT2B & ""))
                cExecute.sqlParameter_Value("@p33", "I", Val(OT3H & ""))
                cExecute.sqlParameter_Value("@p34", "I", Val(OT3M & ""))
                cExecute.sqlParameter_Value("@p35", "DO", Val(OT3B & ""))
                cExecute.sqlParameter_Value("@p36", "I", Val(OT4H & ""))
                cExecute.sqlParameter_Value("@p37", "I", Val(OT4M & ""))
                cExecute.sqlParameter_Value("@p38", "DO", Val(OT4B & ""))
                cExecute.sqlParameter_Value("@p39", "I", Val(OT5H & ""))
                cExecute.sqlParameter_Value("@p40", "I", Val(OT5M & ""))
                cExecute.sqlParameter_Value("@p41", "DO", Val(OT5B & ""))
                cExecute.sqlParameter_Value("@p42", "DO", Val(OT6B & ""))
                ' The Shift, Food and Special values here again use "DO" with Val. They fill @p43
                ' to @p52, just as in the Insert.
                cExecute.sqlParameter_Value("@p43", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("ShiftN") & ""))
                cExecute.sqlParameter_Value("@p44", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("ShiftOT") & ""))
                cExecute.sqlParameter_Value("@p45", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("ShiftOVOT") & ""))
                cExecute.sqlParameter_Value("@p46", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("FoodN") & ""))
                cExecute.sqlParameter_Value("@p47", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("FoodOT") & ""))
                cExecute.sqlParameter_Value("@p48", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("FoodOVOT") & ""))
                cExecute.sqlParameter_Value("@p49", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("Special1") & ""))
                cExecute.sqlParameter_Value("@p50", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("Special2") & ""))
                cExecute.sqlParameter_Value("@p51", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("Special3") & ""))
                cExecute.sqlParameter_Value("@p52", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("Special4") & ""))
                ' From here on the numbering is five lower than in the Insert branch, because the
                ' keys are not sent at this point. For example, OT6H is @p53 here but @p58 in the
                ' Insert.
                cExecute.sqlParameter_Value("@p53", "I", Val(OT6H & ""))
                cExecute.sqlParameter_Value("@p54", "I", Val(OT6M & ""))
                ' These are the N, WH and H variants of OT1–OT6, in the same triple order as the
                ' Insert. They run from @p55 to @p108 instead of @p60 to @p113.
                cExecute.sqlParameter_Value("@p55", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT1N_H") & ""))
                cExecute.sqlParameter_Value("@p56", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT1N_M") & ""))
                cExecute.sqlParameter_Value("@p57", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT1N_B") & ""))
                cExecute.sqlParameter_Value("@p58", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT2N_H") & ""))
                cExecute.sqlParameter_Value("@p59", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT2N_M") & ""))
                cExecute.sqlParameter_Value("@p60", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT2N_B") & ""))
                cExecute.sqlParameter_Value("@p61", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT3N_H") & ""))
                cExecute.sqlParameter_Value("@p62", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT3N_M") & ""))
                cExecute.sqlParameter_Value("@p63", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT3N_B") & ""))
                cExecute.sqlParameter_Value("@p64", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT4N_H") & ""))
                cExecute.sqlParameter_Value("@p65", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT4N_M") & ""))
                cExecute.sqlParameter_Value("@p66", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT4N_B") & ""))
                cExecute.sqlParameter_Value("@p67", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT5N_H") & ""))
                cExecute.sqlParameter_Value("@p68", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT5N_M") & ""))
                cExecute.sqlParameter_Value("@p69", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT5N_B") & ""))
                cExecute.sqlParameter_Value("@p70", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT6N_H") & ""))
                cExecute.sqlParameter_Value("@p71", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT6N_M") & ""))
                cExecute.sqlParameter_Value("@p72", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT6N_B") & ""))
                ' The WH triples follow, filling @p73 to @p90.
                cExecute.sqlParameter_Value("@p73", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT1WH_H") & ""))
                cExecute.sqlParameter_Value("@p74", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT1WH_M") & ""))
                cExecute.sqlParameter_Value("@p75", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT1WH_B") & ""))
                cExecute.sqlParameter_Value("@p76", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT2WH_H") & ""))
                cExecute.sqlParameter_Value("@p77", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT2WH_M") & ""))
                cExecute.sqlParameter_Value("@p78", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT2WH_B") & ""))
                cExecute.sqlParameter_Value("@p79", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT3WH_H") & ""))
                cExecute.sqlParameter_Value("@p80", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT3WH_M") & ""))
                cExecute.sqlParameter_Value("@p81", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT3WH_B") & ""))
                cExecute.sqlParameter_Value("@p82", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT4WH_H") & ""))
                cExecute.sqlParameter_Value("@p83", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT4WH_M") & ""))
                cExecute.sqlParameter_Value("@p84", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT4WH_B") & ""))
                cExecute.sqlParameter_Value("@p85", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT5WH_H") & ""))
                cExecute.sqlParameter_Value("@p86", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT5WH_M") & ""))
                cExecute.sqlParameter_Value("@p87", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT5WH_B") & ""))
                cExecute.sqlParameter_Value("@p88", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT6WH_H") & ""))
                cExecute.sqlParameter_Value("@p89", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT6WH_M") & ""))
                cExecute.sqlParameter_Value("@p90", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT6WH_B") & ""))
                ' The H triples are read from the row columns, not from the form-level OTnH
                ' variables. They fill @p91 to @p108.
                cExecute.sqlParameter_Value("@p91", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT1H_H") & ""))
                cExecute.sqlParameter_Value("@p92", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT1H_M") & ""))
                cExecute.sqlParameter_Value("@p93", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT1H_B") & ""))
                cExecute.sqlParameter_Value("@p94", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT2H_H") & ""))
                cExecute.sqlParameter_Value("@p95", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT2H_M") & ""))
                cExecute.sqlParameter_Value("@p96", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT2H_B") & ""))
                cExecute.sqlParameter_Value("@p97", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT3H_H") & ""))
                cExecute.sqlParameter_Value("@p98", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT3H_M") & ""))
                cExecute.sqlParameter_Value("@p99", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT3H_B") & ""))
                cExecute.sqlParameter_Value("@p100", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT4H_H") & ""))
                cExecute.sqlParameter_Value("@p101", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT4H_M") & ""))
                cExecute.sqlParameter_Value("@p102", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT4H_B") & ""))
                cExecute.sqlParameter_Value("@p103", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT5H_H") & ""))
                cExecute.sqlParameter_Value("@p104", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT5H_M") & ""))
                cExecute.sqlParameter_Value("@p105", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT5H_B") & ""))
                cExecute.sqlParameter_Value("@p106", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT6H_H") & ""))
                cExecute.sqlParameter_Value("@p107", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OT6H_M") & ""))
                cExecute.sqlParameter_Value("@p108", "DO", Val(ds.Tables("Pnt_person").Rows(x).Item("OT6H_B") & ""))
                ' As in the Insert, SDate and TDate are passed raw, so DBNull is not replaced.
                cExecute.sqlParameter_Value("@p109", "D", ds.Tables("Pnt_person").Rows(x).Item("SDate"))
                cExecute.sqlParameter_Value("@p110", "D", ds.Tables("Pnt_person").Rows(x).Item("TDate"))
                cExecute.sqlParameter_Value("@p111", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OTTDK_03H") & ""))
                cExecute.sqlParameter_Value("@p112", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OTTDK_03M") & ""))
                cExecute.sqlParameter_Value("@p113", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OTTDK_05H") & ""))
                cExecute.sqlParameter_Value("@p114", "I", Val(ds.Tables("Pnt_person").Rows(x).Item("OTTDK_05M") & ""))
                ' SDateOT again falls back to SDate when SDateEOT is DBNull.
                If IsDBNull(ds.Tables("Pnt_person").Rows(x).Item("SDateEOT")) = True Then
                    cExecute.sqlParameter_Value("@p115", "D", ds.Tables("Pnt_person").Rows(x).Item("SDate"))
                Else
                    cExecute.sqlParameter_Value("@p115", "D", ds.Tables("Pnt_person").Rows(x).Item("SDateEOT"))
                End If

                ' When EDateEOT is DBNull, TDateOT is filled from the row's EDate column. That
                ' column must therefore exist in the "Pnt_person" table, or the Item lookup throws
                ' and the save is rolled back.
                If IsDBNull(ds.Tables("Pnt_person").Rows(x).Item("EDateEOT")) = True Then
                    cExecute.sqlParameter_Value("@p116", "D", ds.Tables("Pnt_person").Rows(x).Item("EDate"))
                Else
                    cExecute.sqlParameter_Value("@p116", "D", ds.Tables("Pnt_person").Rows(x).Item("EDateEOT"))
                End If
                ' L1 through L20 and the last three text columns are passed raw, the same as in
                ' the Insert branch.
                cExecute.sqlParameter_Value("@p117", "NV", ds.Tables("Pnt_person").Rows(x).Item("L1"))
                cExecute.sqlParameter_Value("@p118", "NV", ds.Tables("Pnt_person").Rows(x).Item("L2"))
                cExecute.sqlParameter_Value("@p119", "NV", ds.Tables("Pnt_person").Rows(x).Item("L3"))
                cExecute.sqlParameter_Value("@p120", "NV", ds.Tables("Pnt_person").Rows(x).Item("L4"))
                cExecute.sqlParameter_Value("@p121", "NV", ds.Tables("Pnt_person").Rows(x).Item("L5"))
                cExecute.sqlParameter_Value("@p122", "NV", ds.Tables("Pnt_person").Rows(x).Item("L6"))
                cExecute.sqlParameter_Value("@p123", "NV", ds.Tables("Pnt_person").Rows(x).Item("L7"))
                cExecute.sqlParameter_Value("@p124", "NV", ds.Tables("Pnt_person").Rows(x).Item("L8"))
                cExecute.sqlParameter_Value("@p125", "NV", ds.Tables("Pnt_person").Rows(x).Item("L9"))
                cExecute.sqlParameter_Value("@p126", "NV", ds.Tables("Pnt_person").Rows(x).Item("L10"))
                cExecute.sqlParameter_Value("@p127", "NV", ds.Tables("Pnt_person").Rows(x).Item("L11"))
                cExecute.sqlParameter_Value("@p128", "NV", ds.Tables("Pnt_person").Rows(x).Item("L12"))
                cExecute.sqlParameter_Value("@p129", "NV", ds.Tables("Pnt_person").Rows(x).Item("L13"))
                cExecute.sqlParameter_Value("@p130", "NV", ds.Tables("Pnt_person").Rows(x).Item("L14"))
                cExecute.sqlParameter_Value("@p131", "NV", ds.Tables("Pnt_person").Rows(x).Item("L15"))
                cExecute.sqlParameter_Value("@p132", "NV", ds.Tables("Pnt_person").Rows(x).Item("L16"))
                cExecute.sqlParameter_Value("@p133", "NV", ds.Tables("Pnt_person").Rows(x).Item("L17"))
                cExecute.sqlParameter_Value("@p134", "NV", ds.Tables("Pnt_person").Rows(x).Item("L18"))
                cExecute.sqlParameter_Value("@p135", "NV", ds.Tables("Pnt_person").Rows(x).Item("L19"))
                cExecute.sqlParameter_Value("@p136", "NV", ds.Tables("Pnt_person").Rows(x).Item("L20"))
                cExecute.sqlParameter_Value("@p137", "NV", ds.Tables("Pnt_person").Rows(x).Item("Start_EndDate"))
                cExecute.sqlParameter_Value("@p138", "NV", ds.Tables("Pnt_person").Rows(x).Item("SummerLeave"))
                cExecute.sqlParameter_Value("@p139", "NV", ds.Tables("Pnt_person").Rows(x).Item("SumABS"))
                ' The key values are trimmed and come last so that they fill the five WHERE
                ' markers. Trim matters because a value with trailing spaces would otherwise fail
                ' to match the stored key.
                cExecute.sqlParameter_Value("@p140", "NM", Trim(ds.Tables("Pnt_person").Rows(x).Item("personid") & ""))
                cExecute.sqlParameter_Value("@p141", "NV", Trim(ds.Tables("Pnt_person").Rows(x).Item("TSYear") & ""))
                cExecute.sqlParameter_Value("@p142", "NV", Trim(ds.Tables("Pnt_person").Rows(x).Item("TSMonth") & ""))
                cExecute.sqlParameter_Value("@p143", "NV", Trim(ds.Tables("Pnt_person").Rows(x).Item("TSPeriod") & ""))
                cExecute.sqlParameter_Value("@p144", "NV", Trim(ds.Tables("Pnt_person").Rows(x).Item("StatusType") & ""))
                ' As in the Insert branch, Transaction comes after all parameters have been
                ' attached and right before execution.
                cExecute.Transaction()
                cExecute.ExecuteNonQuery()
            End If
            ' This line is reached only when every parameter call and ExecuteNonQuery in the
            ' chosen branch finished without throwing. It is the only place ChkUpdate becomes
            ' True.
            ChkUpdate = True
        Catch ex As Exception
            ' The full exception text, including its stack trace, goes to the trace listeners.
            ' Rollback then undoes the work on cExecute, and ChkUpdate records the failure for
            ' callers that read the field after SaveData returns.
            System.Diagnostics.Trace.TraceError(ex.ToString())
            cExecute.Rollback()
            ChkUpdate = False
        End Try
        ' The error box is shown after the Try block has finished, so it appears only once the
        ' rollback has already been done. On success the method ends without showing any message.
        If ChkUpdate = False Then
            ' The box shows fixed text only. The exception's message and type are not
            ' displayed; they are written to the trace output in the Catch.
            MessageBox.Show("ไม่สามารถทำการดึงข้อมูลได้_กรุณาตรวจสอบข้อมูล", "แจ้ง", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If


    End Sub
End Class
