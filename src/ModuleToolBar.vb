''' <summary>
''' Enables or disables thirteen toolbar buttons by position and gives them Thai tooltips.
''' ToolsBarADE maps each form mode in mDBType to one fixed enable pattern and passes it to
''' SetToolsBar. The toolbar must hold at least 13 buttons, since indexes 0 to 12 are set directly,
''' in the order noted inside ToolsBarADE.
''' </summary>
Module ModuleToolBar

    ''' <summary>
    ''' A1 to A13 map to button indexes 0 to 12. Tooltips are rewritten on every call, and index 11
    ''' always gets an empty tooltip.
    ''' </summary>
    Public Sub SetToolsBar(ByVal tlb As ToolBar, ByVal A1 As Boolean, ByVal A2 As Boolean, ByVal A3 As Boolean, ByVal A4 As Boolean, _
                           ByVal A5 As Boolean, ByVal A6 As Boolean, ByVal A7 As Boolean, ByVal A8 As Boolean, ByVal A9 As Boolean, _
                           ByVal A10 As Boolean, ByVal A11 As Boolean, ByVal A12 As Boolean, ByVal A13 As Boolean)

        tlb.Buttons.Item(0).Enabled = A1
        tlb.Buttons.Item(1).Enabled = A2
        tlb.Buttons.Item(2).Enabled = A3
        tlb.Buttons.Item(3).Enabled = A4
        tlb.Buttons.Item(4).Enabled = A5
        tlb.Buttons.Item(5).Enabled = A6
        tlb.Buttons.Item(6).Enabled = A7
        tlb.Buttons.Item(7).Enabled = A8
        tlb.Buttons.Item(8).Enabled = A9
        tlb.Buttons.Item(9).Enabled = A10
        tlb.Buttons.Item(10).Enabled = A11
        tlb.Buttons.Item(11).Enabled = A12
        tlb.Buttons.Item(12).Enabled = A13

        tlb.Buttons.Item(0).ToolTipText = "เพิ่ม"
        tlb.Buttons.Item(1).ToolTipText = "แก้ไข"
        tlb.Buttons.Item(2).ToolTipText = "ลบ"
        tlb.Buttons.Item(3).ToolTipText = "บันทึก"
        tlb.Buttons.Item(4).ToolTipText = "ยกเลิก"
        tlb.Buttons.Item(5).ToolTipText = "แรก"
        tlb.Buttons.Item(6).ToolTipText = "ก่อน"
        tlb.Buttons.Item(7).ToolTipText = "ต่อไป"
        tlb.Buttons.Item(8).ToolTipText = "ท้ายสุด"
        tlb.Buttons.Item(9).ToolTipText = "ค้นหา"
        tlb.Buttons.Item(10).ToolTipText = "พิมพ์"
        tlb.Buttons.Item(11).ToolTipText = ""
        tlb.Buttons.Item(12).ToolTipText = "ออก"


    End Sub
    ''' <summary>
    ''' Modes of a data-entry form. Each _hidden variant leaves Exit enabled plus at most one other
    ''' button: Add, none, or Edit.
    ''' </summary>
    Public Enum mDBType
        md_Addnew = 0
        md_ADE = 1
        md_View = 2
        md_Addnew_hidden = 3
        md_ADE_hidden = 4
        md_View_hidden = 5
    End Enum

    Public Sub ToolsBarADE(ByVal tlb As ToolBar, ByVal stCase As mDBType)
        ' A value outside the enum matches no case and leaves the toolbar unchanged.
        Select Case stCase
            ' New record: only Save and Cancel are enabled, so the user must save or cancel before
            ' doing anything else.
            Case mDBType.md_Addnew
                '   Add, Edit, Delete,   Save, Cancel,   First,  Previous, Next,  Last,  Search, Print, (blank), Exit
                SetToolsBar(tlb, False, False, False, True, True, False, False, False, False, False, False, False, False)

            ' Editing: Save, Cancel, navigation, Search and Print are on, but Add, Edit, Delete
            ' and Exit are off.
            Case mDBType.md_ADE
                SetToolsBar(tlb, False, False, False, True, True, True, True, True, True, True, True, False, False)

            ' Browsing: every button except Save, Cancel and the blank one is enabled.
            Case mDBType.md_View
                SetToolsBar(tlb, True, True, True, False, False, True, True, True, True, True, True, False, True)
            Case mDBType.md_Addnew_hidden
                SetToolsBar(tlb, True, False, False, False, False, False, False, False, False, False, False, False, True)
            Case mDBType.md_ADE_hidden
                SetToolsBar(tlb, False, False, False, False, False, False, False, False, False, False, False, False, True)
            Case mDBType.md_View_hidden
                SetToolsBar(tlb, False, True, False, False, False, False, False, False, False, False, False, False, True)
        End Select

    End Sub
End Module
