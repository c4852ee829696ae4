<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainEco
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainEco))
        Me.AppearanceControl1 = New TigerMenu.AppearanceControl()
        Me.CustomizableMenuStrip1 = New TigerMenu.CustomizableMenuStrip()
        Me.TR1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TR1_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TR1_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TR1_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TR1_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TR1_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TR1_6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TR1_7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TR1_8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TR2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_2_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_2_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_2_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_2_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_2_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_2_6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_2_7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_2_8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TR3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TR3_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_1_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_1_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TRR1_1_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomizableMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'AppearanceControl1
        '
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.CheckedAppearance.intBackground = -16273
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.CheckedAppearance.intBorderHighlight = -13410648
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.CheckedAppearance.intGradientBegin = -8294
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.CheckedAppearance.intGradientEnd = -22964
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.CheckedAppearance.intGradientMiddle = -15500
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.CheckedAppearance.intHighlight = -3878683
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.CheckedAppearance.intPressedBackground = -98242
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.CheckedAppearance.intSelectedBackground = -98242
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.PressedAppearance.Border = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.PressedAppearance.GradientEnd = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.PressedAppearance.intBorder = -16777088
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.PressedAppearance.intBorderHighlight = -13410648
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.PressedAppearance.intGradientBegin = -98242
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.PressedAppearance.intGradientEnd = -4128769
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.PressedAppearance.intGradientMiddle = -20115
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.PressedAppearance.intHighlight = -6771246
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.SelectedAppearance.Border = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.SelectedAppearance.BorderHighlight = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.SelectedAppearance.intBorder = -16777088
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.SelectedAppearance.intBorderHighlight = -16777088
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.SelectedAppearance.intGradientBegin = -34
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.SelectedAppearance.intGradientEnd = -13432
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.SelectedAppearance.intGradientMiddle = -7764
        Me.AppearanceControl1.CustomAppearance.ButtonAppearance.SelectedAppearance.intHighlight = -3878683
        Me.AppearanceControl1.CustomAppearance.GripAppearance.Dark = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.GripAppearance.intDark = -5247250
        Me.AppearanceControl1.CustomAppearance.GripAppearance.intLight = -1
        Me.AppearanceControl1.CustomAppearance.GripAppearance.Light = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ImageMarginAppearance.Normal.GradientBegin = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ImageMarginAppearance.Normal.GradientEnd = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ImageMarginAppearance.Normal.GradientMiddle = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ImageMarginAppearance.Normal.intGradientBegin = -1
        Me.AppearanceControl1.CustomAppearance.ImageMarginAppearance.Normal.intGradientEnd = -1
        Me.AppearanceControl1.CustomAppearance.ImageMarginAppearance.Normal.intGradientMiddle = -7114533
        Me.AppearanceControl1.CustomAppearance.ImageMarginAppearance.Revealed.intGradientBegin = -3416586
        Me.AppearanceControl1.CustomAppearance.ImageMarginAppearance.Revealed.intGradientEnd = -9266217
        Me.AppearanceControl1.CustomAppearance.ImageMarginAppearance.Revealed.intGradientMiddle = -6175239
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.Border = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.intBorder = -7114533
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.intPressedGradientBegin = -7114533
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.intPressedGradientEnd = -7114533
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.intPressedGradientMiddle = -16192
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.intSelected = -7114533
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.intSelectedGradientBegin = -1
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.intSelectedGradientEnd = -7114533
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.PressedGradientBegin = System.Drawing.Color.MediumPurple
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.PressedGradientEnd = System.Drawing.Color.MediumPurple
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.PressedGradientMiddle = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.Selected = System.Drawing.Color.MediumPurple
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.SelectedGradientBegin = System.Drawing.Color.White
        Me.AppearanceControl1.CustomAppearance.MenuItemAppearance.SelectedGradientEnd = System.Drawing.Color.MediumPurple
        Me.AppearanceControl1.CustomAppearance.MenuStripAppearance.Border = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.MenuStripAppearance.GradientBegin = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.MenuStripAppearance.GradientEnd = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.MenuStripAppearance.intBorder = -1
        Me.AppearanceControl1.CustomAppearance.MenuStripAppearance.intGradientBegin = -1
        Me.AppearanceControl1.CustomAppearance.MenuStripAppearance.intGradientEnd = -7114533
        Me.AppearanceControl1.CustomAppearance.OverflowButtonAppearance.intGradientBegin = -8408582
        Me.AppearanceControl1.CustomAppearance.OverflowButtonAppearance.intGradientEnd = -16763503
        Me.AppearanceControl1.CustomAppearance.OverflowButtonAppearance.intGradientMiddle = -11370544
        Me.AppearanceControl1.CustomAppearance.RaftingContainerAppearance.intGradientBegin = -6373643
        Me.AppearanceControl1.CustomAppearance.RaftingContainerAppearance.intGradientEnd = -3876102
        Me.AppearanceControl1.CustomAppearance.SeparatorAppearance.intDark = -9794357
        Me.AppearanceControl1.CustomAppearance.SeparatorAppearance.intLight = -919041
        Me.AppearanceControl1.CustomAppearance.StatusStripAppearance.intGradientBegin = -6373643
        Me.AppearanceControl1.CustomAppearance.StatusStripAppearance.intGradientEnd = -3876102
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.Border = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.ContentPanelGradientBegin = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.DropDownBackground = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.intBorder = -1
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.intContentPanelGradientBegin = -65536
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.intContentPanelGradientEnd = -3876102
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.intDropDownBackground = -1644806
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.intGradientBegin = -1839105
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.intGradientEnd = -8674080
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.intGradientMiddle = -3415556
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.intPanelGradientBegin = -6373643
        Me.AppearanceControl1.CustomAppearance.ToolStripAppearance.intPanelGradientEnd = -3876102
        Me.AppearanceControl1.Preset = TigerMenu.AppearanceControl.enumPresetStyles.Custom
        Me.AppearanceControl1.Renderer.RoundedEdges = True
        '
        'CustomizableMenuStrip1
        '
        Me.CustomizableMenuStrip1.Appearance = Me.AppearanceControl1
        Me.CustomizableMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TR1, Me.TR2, Me.TR3})
        Me.CustomizableMenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.CustomizableMenuStrip1.Name = "CustomizableMenuStrip1"
        Me.CustomizableMenuStrip1.Size = New System.Drawing.Size(790, 24)
        Me.CustomizableMenuStrip1.TabIndex = 3
        Me.CustomizableMenuStrip1.Text = "CustomizableMenuStrip1"
        '
        'TR1
        '
        Me.TR1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TR1_1, Me.TR1_2, Me.TR1_3, Me.TR1_4, Me.TR1_5, Me.TR1_6, Me.TR1_7, Me.TR1_8})
        Me.TR1.Name = "TR1"
        Me.TR1.Size = New System.Drawing.Size(94, 20)
        Me.TR1.Text = "ข้อมูลการทำงาน"
        '
        'TR1_1
        '
        Me.TR1_1.Image = CType(resources.GetObject("TR1_1.Image"), System.Drawing.Image)
        Me.TR1_1.Name = "TR1_1"
        Me.TR1_1.Size = New System.Drawing.Size(310, 22)
        Me.TR1_1.Text = "กำหนดหัวข้อการฝึกอบรม"
        '
        'TR1_2
        '
        Me.TR1_2.Image = CType(resources.GetObject("TR1_2.Image"), System.Drawing.Image)
        Me.TR1_2.Name = "TR1_2"
        Me.TR1_2.Size = New System.Drawing.Size(310, 22)
        Me.TR1_2.Text = "จัดทำแผนการฝึกอบรม ประจำปี/เดือน"
        '
        'TR1_3
        '
        Me.TR1_3.Image = CType(resources.GetObject("TR1_3.Image"), System.Drawing.Image)
        Me.TR1_3.Name = "TR1_3"
        Me.TR1_3.Size = New System.Drawing.Size(310, 22)
        Me.TR1_3.Text = "กำหนดตารางการฝึกอบรม ประจำปี"
        '
        'TR1_4
        '
        Me.TR1_4.Image = CType(resources.GetObject("TR1_4.Image"), System.Drawing.Image)
        Me.TR1_4.Name = "TR1_4"
        Me.TR1_4.Size = New System.Drawing.Size(310, 22)
        Me.TR1_4.Text = "บันทึกพนักงานหลังเข้ารับการฝึกอบรม"
        '
        'TR1_5
        '
        Me.TR1_5.Image = CType(resources.GetObject("TR1_5.Image"), System.Drawing.Image)
        Me.TR1_5.Name = "TR1_5"
        Me.TR1_5.Size = New System.Drawing.Size(310, 22)
        Me.TR1_5.Text = "บันทึกเลขที่เอกสารรับรอง (สำหรับ สท 2-1/สท 2-2)"
        '
        'TR1_6
        '
        Me.TR1_6.Image = My.Resources.Administrator_202
        Me.TR1_6.Name = "TR1_6"
        Me.TR1_6.Size = New System.Drawing.Size(310, 22)
        Me.TR1_6.Text = "ประวัติการฝึกอบรม แยกตาม พนักงาน"
        '
        'TR1_7
        '
        Me.TR1_7.Image = My.Resources.group_data
        Me.TR1_7.Name = "TR1_7"
        Me.TR1_7.Size = New System.Drawing.Size(310, 22)
        Me.TR1_7.Text = "ตั้งงบประมาณการฝึกอบรมประจำปี"
        '
        'TR1_8
        '
        Me.TR1_8.Image = CType(resources.GetObject("TR1_8.Image"), System.Drawing.Image)
        Me.TR1_8.Name = "TR1_8"
        Me.TR1_8.Size = New System.Drawing.Size(310, 22)
        Me.TR1_8.Text = "ออก"
        '
        'TR2
        '
        Me.TR2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TRR1_1, Me.TRR1_2, Me.TRR1_3, Me.TRR1_4, Me.TRR1_5, Me.TRR1_6, Me.TRR1_7, Me.TRR1_8, Me.TRR1_9, Me.TRR1_10, Me.TRR1_11, Me.TRR1_12, Me.TRR1_13, Me.TRR1_14})
        Me.TR2.Name = "TR2"
        Me.TR2.Size = New System.Drawing.Size(52, 20)
        Me.TR2.Text = "รายงาน"
        '
        'TRR1_1
        '
        Me.TRR1_1.Image = CType(resources.GetObject("TRR1_1.Image"), System.Drawing.Image)
        Me.TRR1_1.Name = "TRR1_1"
        Me.TRR1_1.Size = New System.Drawing.Size(512, 22)
        Me.TRR1_1.Text = "รายงานการจัดทำแผนการฝึกอบรม แยกตามพนักงาน"
        '
        'TRR1_2
        '
        Me.TRR1_2.Image = CType(resources.GetObject("TRR1_2.Image"), System.Drawing.Image)
        Me.TRR1_2.Name = "TRR1_2"
        Me.TRR1_2.Size = New System.Drawing.Size(512, 22)
        Me.TRR1_2.Text = "รายงานการจัดทำแผนการฝึกอบรม  แยกตามหัวข้อการอบรม"
        '
        'TRR1_3
        '
        Me.TRR1_3.Image = CType(resources.GetObject("TRR1_3.Image"), System.Drawing.Image)
        Me.TRR1_3.Name = "TRR1_3"
        Me.TRR1_3.Size = New System.Drawing.Size(512, 22)
        Me.TRR1_3.Text = "รายงานเอกสารนำส่ง ฝย/ฝป 1  (ฝึกยกระดับฝีมือแรงงาน/ฝึกเปลี่ยนสาขาอาชีพ)"
        '
        'TRR1_4
        '
        Me.TRR1_4.Image = CType(resources.GetObject("TRR1_4.Image"), System.Drawing.Image)
        Me.TRR1_4.Name = "TRR1_4"
        Me.TRR1_4.Size = New System.Drawing.Size(512, 22)
        Me.TRR1_4.Text = "รายงานเอกสารนำส่ง ฝย/ฝป 2-1"
        '
        'TRR1_5
        '
        Me.TRR1_5.Image = CType(resources.GetObject("TRR1_5.Image"), System.Drawing.Image)
        Me.TRR1_5.Name = "TRR1_5"
        Me.TRR1_5.Size = New System.Drawing.Size(512, 22)
        Me.TRR1_5.Text = "รายงานเอกสารนำส่ง ฝย/ฝป 2-2 เฉพาะประเภทการฝึกอบรมภายนอก (Public)"
        '
        'TRR1_6
        '
        Me.TRR1_6.Image = CType(resources.GetObject("TRR1_6.Image"), System.Drawing.Image)
        Me.TRR1_6.Name = "TRR1_6"
        Me.TRR1_6.Size = New System.Drawing.Size(512, 22)
        Me.TRR1_6.Text = "รายงานเอกสารนำส่ง ฝย/ฝป 3 เฉพาะประเภทการฝึกอบรมภายใน (In house)"
        '
        'TRR1_7
        '
        Me.TRR1_7.Image = CType(resources.GetObject("TRR1_7.Image"), System.Drawing.Image)
        Me.TRR1_7.Name = "TRR1_7"
        Me.TRR1_7.Size = New System.Drawing.Size(512, 22)
        Me.TRR1_7.Text = "รายงานเอกสารนำส่ง สท.2 การยื่นแบบแสดงการจ่ายเงินสมทบ กองทุนพัฒนาฝีมือแรงงาน ประ" & _
            "จำปี"
        '
        'TRR1_8
        '
        Me.TRR1_8.Image = CType(resources.GetObject("TRR1_8.Image"), System.Drawing.Image)
        Me.TRR1_8.Name = "TRR1_8"
        Me.TRR1_8.Size = New System.Drawing.Size(512, 22)
        Me.TRR1_8.Text = "รายงานเอกสารนำส่ง สท 2-1 (ประกอบการยื่น สท.2 ประจำปี) สรุปจำนวนตามเลขที่หนังสือ" & _
            "รับรอง"
        '
        'TRR1_9
        '
        Me.TRR1_9.Image = CType(resources.GetObject("TRR1_9.Image"), System.Drawing.Image)
        Me.TRR1_9.Name = "TRR1_9"
        Me.TRR1_9.Size = New System.Drawing.Size(512, 22)
        Me.TRR1_9.Text = "รายงานเอกสารนำส่ง สท 2-2 (ประกอบการยื่น สท.2 ประจำปี) แสดงรายละเอียดการอบรม"
        '
        'TRR1_10
        '
        Me.TRR1_10.Image = CType(resources.GetObject("TRR1_10.Image"), System.Drawing.Image)
        Me.TRR1_10.Name = "TRR1_10"
        Me.TRR1_10.Size = New System.Drawing.Size(512, 22)
        Me.TRR1_10.Text = "รายงานประวัติการฝึกอบรม แยกตามพนักงาน"
        '
        'TRR1_11
        '
        Me.TRR1_11.Image = CType(resources.GetObject("TRR1_11.Image"), System.Drawing.Image)
        Me.TRR1_11.Name = "TRR1_11"
        Me.TRR1_11.Size = New System.Drawing.Size(512, 22)
        Me.TRR1_11.Text = "รายงานประวัติการฝึกอบรมประจำปี"
        '
        'TRR1_12
        '
        Me.TRR1_12.Image = CType(resources.GetObject("TRR1_12.Image"), System.Drawing.Image)
        Me.TRR1_12.Name = "TRR1_12"
        Me.TRR1_12.Size = New System.Drawing.Size(512, 22)
        Me.TRR1_12.Text = "รายงานหัวข้อการฝึกอบรม"
        '
        'TRR1_14
        '
        Me.TRR1_14.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TRR1_2_1, Me.TRR1_2_2, Me.TRR1_2_3, Me.TRR1_2_4, Me.TRR1_2_5, Me.TRR1_2_6, Me.TRR1_2_7, Me.TRR1_2_8})
        Me.TRR1_14.Image = CType(resources.GetObject("TRR1_14.Image"), System.Drawing.Image)
        Me.TRR1_14.Name = "TRR1_14"
        Me.TRR1_14.Size = New System.Drawing.Size(512, 22)
        Me.TRR1_14.Text = "รายงานการตั้งค่า"
        '
        'TRR1_2_1
        '
        Me.TRR1_2_1.Image = CType(resources.GetObject("TRR1_2_1.Image"), System.Drawing.Image)
        Me.TRR1_2_1.Name = "TRR1_2_1"
        Me.TRR1_2_1.Size = New System.Drawing.Size(167, 22)
        Me.TRR1_2_1.Text = "หมวด"
        '
        'TRR1_2_2
        '
        Me.TRR1_2_2.Image = CType(resources.GetObject("TRR1_2_2.Image"), System.Drawing.Image)
        Me.TRR1_2_2.Name = "TRR1_2_2"
        Me.TRR1_2_2.Size = New System.Drawing.Size(167, 22)
        Me.TRR1_2_2.Text = "หัวข้อ"
        '
        'TRR1_2_3
        '
        Me.TRR1_2_3.Image = CType(resources.GetObject("TRR1_2_3.Image"), System.Drawing.Image)
        Me.TRR1_2_3.Name = "TRR1_2_3"
        Me.TRR1_2_3.Size = New System.Drawing.Size(167, 22)
        Me.TRR1_2_3.Text = "หลักสูตร"
        '
        'TRR1_2_4
        '
        Me.TRR1_2_4.Image = CType(resources.GetObject("TRR1_2_4.Image"), System.Drawing.Image)
        Me.TRR1_2_4.Name = "TRR1_2_4"
        Me.TRR1_2_4.Size = New System.Drawing.Size(167, 22)
        Me.TRR1_2_4.Text = "ประเภทการฝึกอบรม"
        '
        'TRR1_2_5
        '
        Me.TRR1_2_5.Image = CType(resources.GetObject("TRR1_2_5.Image"), System.Drawing.Image)
        Me.TRR1_2_5.Name = "TRR1_2_5"
        Me.TRR1_2_5.Size = New System.Drawing.Size(167, 22)
        Me.TRR1_2_5.Text = "Type of  Training "
        '
        'TRR1_2_6
        '
        Me.TRR1_2_6.Image = CType(resources.GetObject("TRR1_2_6.Image"), System.Drawing.Image)
        Me.TRR1_2_6.Name = "TRR1_2_6"
        Me.TRR1_2_6.Size = New System.Drawing.Size(167, 22)
        Me.TRR1_2_6.Text = "สถานที่ฝึกอบรม"
        '
        'TRR1_2_7
        '
        Me.TRR1_2_7.Image = CType(resources.GetObject("TRR1_2_7.Image"), System.Drawing.Image)
        Me.TRR1_2_7.Name = "TRR1_2_7"
        Me.TRR1_2_7.Size = New System.Drawing.Size(167, 22)
        Me.TRR1_2_7.Text = "หน่วยงานที่อบรม"
        '
        'TRR1_2_8
        '
        Me.TRR1_2_8.Image = CType(resources.GetObject("TRR1_2_8.Image"), System.Drawing.Image)
        Me.TRR1_2_8.Name = "TRR1_2_8"
        Me.TRR1_2_8.Size = New System.Drawing.Size(167, 22)
        Me.TRR1_2_8.Text = "วิทยากร"
        '
        'TR3
        '
        Me.TR3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TR3_1})
        Me.TR3.Name = "TR3"
        Me.TR3.Size = New System.Drawing.Size(74, 20)
        Me.TR3.Text = "การติดตั้งค่า"
        '
        'TR3_1
        '
        Me.TR3_1.Image = CType(resources.GetObject("TR3_1.Image"), System.Drawing.Image)
        Me.TR3_1.Name = "TR3_1"
        Me.TR3_1.Size = New System.Drawing.Size(153, 22)
        Me.TR3_1.Text = "เกี่ยวกับโปรแกรม"
        '
        'TRR1_13
        '
        Me.TRR1_13.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TRR1_1_1, Me.TRR1_1_2, Me.TRR1_1_3})
        Me.TRR1_13.Image = CType(resources.GetObject("TRR1_13.Image"), System.Drawing.Image)
        Me.TRR1_13.Name = "TRR1_13"
        Me.TRR1_13.Size = New System.Drawing.Size(512, 22)
        Me.TRR1_13.Text = "รายงานงบประมาณการฝึกอบรม"
        '
        'TRR1_1_1
        '
        Me.TRR1_1_1.Image = CType(resources.GetObject("TRR1_1_1.Image"), System.Drawing.Image)
        Me.TRR1_1_1.Name = "TRR1_1_1"
        Me.TRR1_1_1.Size = New System.Drawing.Size(186, 22)
        Me.TRR1_1_1.Text = "งบประมาณฝ่าย"
        '
        'TRR1_1_2
        '
        Me.TRR1_1_2.Image = CType(resources.GetObject("TRR1_1_2.Image"), System.Drawing.Image)
        Me.TRR1_1_2.Name = "TRR1_1_2"
        Me.TRR1_1_2.Size = New System.Drawing.Size(186, 22)
        Me.TRR1_1_2.Text = "งบประมาณแผนก"
        '
        'TRR1_1_3
        '
        Me.TRR1_1_3.Image = CType(resources.GetObject("TRR1_1_3.Image"), System.Drawing.Image)
        Me.TRR1_1_3.Name = "TRR1_1_3"
        Me.TRR1_1_3.Size = New System.Drawing.Size(186, 22)
        Me.TRR1_1_3.Text = "งบประมาณระดับพนักงาน"
        '
        'frmMainEco
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(790, 534)
        Me.Controls.Add(Me.CustomizableMenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.Name = "frmMainEco"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ระบบฝึกอบรมพนักงาน"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.CustomizableMenuStrip1.ResumeLayout(False)
        Me.CustomizableMenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AppearanceControl1 As TigerMenu.AppearanceControl
    Friend WithEvents CustomizableMenuStrip1 As TigerMenu.CustomizableMenuStrip
    Friend WithEvents TR1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TR1_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TR1_2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TR1_3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TR1_4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TR1_8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TR1_6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TR2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TR3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TR3_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TR1_7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TR1_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_2_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_2_2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_2_3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_2_4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_2_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_2_6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_2_7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_2_8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_1_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_1_2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRR1_1_3 As System.Windows.Forms.ToolStripMenuItem
End Class
