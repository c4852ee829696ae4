''' <summary>
''' Sets captions and enabled states for a toolbar by screen mode. The toolbar needs at least 13
''' buttons (indexes 0 to 12).
''' </summary>
Public Class SetToolBar
    Inherits System.ComponentModel.Component

#Region " Component Designer generated code "

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Component overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

#End Region
    ''' <summary>
    ''' ToolsBarADE matches these modes by their numbers, so the values must not change.
    ''' </summary>
    Public Enum mDBType
        Add = 0 ' Save Cancel
        Edit = 1 ' Save Cancel first pre next last find find2
        NORMAL = 2 ' add edit delete first pre next last find find2 close
        NODATA = 3 'is add close
        TAuto = 4 'close
        ''' <summary>
        ''' Enables Edit, Search and Close.
        ''' </summary>
        TeditAuto = 5
        Editcancel = 6 ' cancel close
        addout = 7   'Save close
        TeditAutodel = 8 ' Edit delete close
        Teditsacanel = 9 'Cancel first pre next last find find2
        ''' <summary>
        ''' Like NORMAL without Search.
        ''' </summary>
        NORMALnofind = 10
        ''' <summary>
        ''' Only navigation, both searches and Close.
        ''' </summary>
        NORMALEmp = 11
        ''' <summary>
        ''' Save, Cancel and navigation, with no search and no Close.
        ''' </summary>
        Editnofind = 12
    End Enum
    ''' <summary>
    ''' A1 to A13 enable buttons 0 to 12 in order. Every mode passes False for button 11, which gets
    ''' an empty caption.
    ''' </summary>
    Public Sub SetToolsBar(ByVal tlb As System.Windows.Forms.ToolBar, ByVal A1 As Boolean, ByVal A2 As Boolean, ByVal A3 As Boolean, _
                           ByVal A4 As Boolean, ByVal A5 As Boolean, ByVal A6 As Boolean, ByVal A7 As Boolean, ByVal A8 As Boolean, _
                           ByVal A9 As Boolean, ByVal A10 As Boolean, ByVal A11 As Boolean, ByVal A12 As Boolean, ByVal A13 As Boolean)
        ' With "E", both captions and tooltips are set. Any other value sets only Thai tooltips
        ' and leaves the button Text as it was.
        If LangRe = "E" Then
            tlb.Buttons(0).Text = "Insert"
            tlb.Buttons(1).Text = "Update"
            tlb.Buttons(2).Text = "Delete"
            tlb.Buttons(3).Text = "Save"
            tlb.Buttons(4).Text = "Cancel"
            tlb.Buttons(5).Text = "First"
            tlb.Buttons(6).Text = "Prev."
            tlb.Buttons(7).Text = "Next"
            tlb.Buttons(8).Text = "Last"
            tlb.Buttons(9).Text = "Search"
            tlb.Buttons(10).Text = "Search2"
            tlb.Buttons(11).Text = ""
            tlb.Buttons(12).Text = "Close"

            tlb.Buttons(0).ToolTipText = "Insert"
            tlb.Buttons(1).ToolTipText = "Update"
            tlb.Buttons(2).ToolTipText = "Delete"
            tlb.Buttons(3).ToolTipText = "Save"
            tlb.Buttons(4).ToolTipText = "Cancel"
            tlb.Buttons(5).ToolTipText = "First"
            tlb.Buttons(6).ToolTipText = "Prev."
            tlb.Buttons(7).ToolTipText = "Next"
            tlb.Buttons(8).ToolTipText = "Last"
            tlb.Buttons(9).ToolTipText = "Search"
            tlb.Buttons(10).ToolTipText = "Search2"
            tlb.Buttons(11).ToolTipText = ""
            tlb.Buttons(12).ToolTipText = "Close"


        Else

            tlb.Buttons(0).ToolTipText = "เพิ่ม"
            tlb.Buttons(1).ToolTipText = "แก้ไข"
            tlb.Buttons(2).ToolTipText = "ลบ"
            tlb.Buttons(3).ToolTipText = "บันทึก"
            tlb.Buttons(4).ToolTipText = "ยกเลิก"
            tlb.Buttons(5).ToolTipText = "แรก"
            tlb.Buttons(6).ToolTipText = "ก่อน"
            tlb.Buttons(7).ToolTipText = "ต่อไป"
            tlb.Buttons(8).ToolTipText = "ท้ายสุด"
            tlb.Buttons(9).ToolTipText = "ค้นหา"
            tlb.Buttons(10).ToolTipText = "ค้นหาพิเศษ"
            tlb.Buttons(11).ToolTipText = ""
            tlb.Buttons(12).ToolTipText = "ออก"
            ' A 14th button is optional. The error from a 13-button toolbar is swallowed, and the
            ' English branch never touches it.
            Try
                tlb.Buttons(13).ToolTipText = "นำพนักงานในตำแหน่งใดๆในหน้าจอ จัดหลักสูตรฝึกอบรม สำหรับ ตำแหน่ง  ลงในหลักสูตรนั้นๆ"
            Catch ex As Exception
            End Try
        End If

        ' Enabled states are applied for both languages.
        tlb.Buttons(0).Enabled = A1
        tlb.Buttons(1).Enabled = A2
        tlb.Buttons(2).Enabled = A3
        tlb.Buttons(3).Enabled = A4
        tlb.Buttons(4).Enabled = A5
        tlb.Buttons(5).Enabled = A6
        tlb.Buttons(6).Enabled = A7
        tlb.Buttons(7).Enabled = A8
        tlb.Buttons(8).Enabled = A9
        tlb.Buttons(9).Enabled = A10
        tlb.Buttons(10).Enabled = A11
        tlb.Buttons(11).Enabled = A12
        tlb.Buttons(12).Enabled = A13

    End Sub
    Public Sub ToolsBarADE(ByVal tlb As System.Windows.Forms.ToolBar, ByVal stCase As mDBType)
        ' Cases compare against numbers. A value outside 0 to 12 leaves the toolbar unchanged.
        Select Case stCase
            ' Close is off in modes 0, 1, 9 and 12, so the user leaves those modes only through
            ' Save or Cancel.
            Case 0
                'กดปุ่ม insert แสดงให้ใส่ข้อมูล
                SetToolsBar(tlb, False, False, False, True, True, False, False, False, False, False, False, False, False) ' Save Cancel 
            Case 1
                ' Edit keeps navigation and both searches enabled along with Save and Cancel.
                SetToolsBar(tlb, False, False, False, True, True, True, True, True, True, True, True, False, False) ' Save Cancel first pre next last find find2
            Case 2
                'ให้ปุ่ม  แสดงการทำงาน
                SetToolsBar(tlb, True, True, True, False, False, True, True, True, True, True, True, False, True) '' add edit delete first pre next last find find2 close
            Case 3
                'ไม่มีข้อมูล
                SetToolsBar(tlb, True, False, False, False, False, False, False, False, False, False, False, False, True) '' add close
            Case 4
                'query อ่านอย่างเดียว
                SetToolsBar(tlb, False, False, False, False, False, False, False, False, False, False, False, False, True) '' close
            Case 5
                SetToolsBar(tlb, False, True, False, False, False, False, False, False, False, True, False, False, True) '' edit find close
            Case 6
                SetToolsBar(tlb, False, False, False, False, True, False, False, False, False, False, False, False, True) ''Cancel close
            Case 7
                SetToolsBar(tlb, False, False, False, True, False, False, False, False, False, False, False, False, True) ''save close
            Case 8
                SetToolsBar(tlb, False, True, True, False, False, False, False, False, False, False, False, False, True) '' edit delete close
            Case 9
                SetToolsBar(tlb, False, False, False, False, True, True, True, True, True, True, True, False, False) ' Cancel first pre next last find find2
            Case 10
                'ให้ปุ่ม  แสดงการทำงาน
                SetToolsBar(tlb, True, True, True, False, False, True, True, True, True, False, True, False, True) '' add edit delete first pre next last  find2 close
            Case 11
                SetToolsBar(tlb, False, False, False, False, False, True, True, True, True, True, True, False, True) '' first pre next last find find2 close
            Case 12
                SetToolsBar(tlb, False, False, False, True, True, True, True, True, True, False, False, False, False) ' Save Cancel first pre next last
        End Select


    End Sub

End Class
