Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.SandBarManager1 = New TD.SandBar.SandBarManager()
        Me.bottomSandBarDock = New TD.SandBar.ToolBarContainer()
        Me.leftSandBarDock = New TD.SandBar.ToolBarContainer()
        Me.rightSandBarDock = New TD.SandBar.ToolBarContainer()
        Me.topSandBarDock = New TD.SandBar.ToolBarContainer()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.cry1 = New AxCrystal.AxCrystalReport()
        Me.MA = New System.Windows.Forms.Label()
        Me.CalendarCombo1 = New System.Windows.Forms.DateTimePicker()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ขอมลการฝกอบรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.กำหนดหวขอการฝกอบรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.แนวทางตามผใชกำหนดขนเองToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.แนวทางเดยวกบผผานทดลองงานแลวToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ใหระบบเพมพนกงานลงในแนวทางการฝกอบรมTrainingneedโดยอตโนมตToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.กำหนดตารางการฝกอบรมประจำปToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.บนทกพนกงานหลงเขารบการฝกอบรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ประวตการฝกอบรมแยกตามพนกงานToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ตงงบประมาณการฝกอบรมประจำปToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ออกToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานวางแผนการอบรมToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายบคคลToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ปเดอนหวขอการอบรมToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานการเตอนการเขาอบรมของพนกงานในแตละเดอนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.เตอนผเขาอบรมของแตละเดอนToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ตรวจสอบพนกงานทอยในแผนยงไมไดเขาอบรมในหวขอหลกสตรตามทมรายชอในการอบรมไมเขาอบรมToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานผทยงไมไดเขาอบรมตามตารางมชอเขารวมอบรมแตไมมาToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.รายงานหลกสตรการอบรมประจำปเดอนToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานหลกสตรการอบรมประจำปToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานรายชอพนกงานในหลกสตรการอบรมประจำปแบบตารางToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.แบบตรวจสอบทงหมดของพนกงานและผลการอบรมToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานหลกสตรการอบรมแบบสรปจำนวนพนกงานToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานรายชอพนกงานในหลกสตรการอบรมประจำปToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานรายชอพนกงานในหลกสตรอบรมจำแนกพนกงานทไมเขาอบรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานประวตการฝกอบรมรายคนทมการประเมนแลวToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานประวตการฝกอบรมรายคนทยงไมมการประเมนToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานคาใชจายจรงของหลกสตรการอบรมToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TraingCourseEachMonthToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TraingCourseEachMonthENGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TraingCourseEachMonthOrganizationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานประวตการเขาอบรมของพนกงานToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.แบบตรวจสอบทงหมดของพนกงานToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.แบบมหมายเลขบตรประชาชนและผลการอบรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.สรปการฝกอบรมของพนกงานทงหมดToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.การเขาอบรมพนกงานเฉพาะทมการประเมนการอบรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.แบบคะแนนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.แบบแสดงประวตการยายตำแหนงมรปพนกงานToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.แบบแสดงประวตการยายตำแหนงมรปพนกงานเกรดผลToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.แบบรายงานPersonalTrainingRecordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.แบบรายงานPersonalTrainingRecordcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.แบบรายงานPersonalTrainingRecord2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndividaulTrainingRecordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndividualTrainingRecordOrganizationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานหลกสตรการอบรมประจำปYearlyTotalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.รายงานพระราชบญญตสงเสรมการพฒนาฝมอแรงงานToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ฝยฝป1คำรบรองเกยวกบหลกสตรและคาใชจายToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ฝยฝป21รายละเอยดเกยวกบหลกสตรและคาใชจายกรณจดเองToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ฝยฝป22รายละเอยดเกยวกบหลกสตรและคาใชจายกรณจดฝกทอนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ฝยฝป3ใบลงทะเบยนการฝกอบรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.สท21เอกสารแนบแบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.รายงานกำหนดใหพนกงานยนยนการเขาอบรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.แบบ3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.แบบ4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานผลการสอบในหลกสตรToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานงบประมาณToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.งบประมาณฝายToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.งบประมาณแผนกToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.งบประมาณระดบพนกงานToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานแนวทางการอบรมToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ตามกลมขอมลToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายบคคลToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานสวนเพมเตมพเศษToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ชดประเมนตองใชแลวเทานนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานการประเมนวทยากรToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.การประเมนเกรดอตโนมตToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.โจทยคำตอบทใชประเมนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.พนกงานประเมนในWebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานวทยากรและหลกสตรToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานเอกสารการเสนอหลกสตรการอบรมผานเวปToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.การเขารบการฝกอบรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ผลการเสนอขออบรมผานเวปToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ตวแทนขออนมตToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ผลการดำเนนงานหลงการอบรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.การขอยกเลกการฝกอบรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานสรปจำนวนพนกงานทเขาอบรมในรอบปToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานพนกงานทไมไดเขาอบรมในหลกสตรในรอบปToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.รายงานการตงคาToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.สถานทฝกอบรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.หนวยงานทอบรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.วทยากรToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ประเภทการฝกอบรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TypeOfTrainingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.หมวดToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.หวขอToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.หลกสตรToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.เครองมอToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.สงออกEXCELToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.จดหลกสตรฝกอบรมสำหรบตำแหนงเพอชวยในการจดคนลงหลกสตรToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.แสกนนวเขารวมการอบรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.เพมลายนวมอพนกงานToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.โอนขToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.การยายหลกสตรเขาหมวดหวขอทตองการToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.กราฟGraphToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.งบประมาณการจดอบรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.วเคราะหขอมลรายบคคลToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ขอมลการอบรมชวงเวลาเดอนปToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.การตงคาToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ตงคาระบบToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ตงคากำหนดใหมการใชWebTrainingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportExcelไฟลเขาระบบเทรนนงToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.บนทกตำแหนงจดเกบเอกสารToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.เกยวกบโปรแกรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SdfsdfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SdfsdafsdafToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SdafsadfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZxcvzcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZxxzcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SdfasdfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CzxcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CvcvToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CvcvToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CvcvToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NbnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานวางแผนการอบรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายบคคลToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ปเดอนหวขอการอบรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.เตอนผเขาอบรมของแตละเดอนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ตรวจสอบพนกงานทอยในแผนยงไมไดเขาอบรมในหวขอหลกสตรตามทมรายชอในการอบรมไมเขาอบรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานผทยงไมไดเขาอบรมตามตารางมชอเขารวมอบรมแตไมมาToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.รายงานหลกสตรการอบรมประจำปเดอนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานประวตการเขาอบรมของพนกงานToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.รายงานพระราชบญญตสงเสรมการพฒนาฝมอแรงงานToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.สท21เอกสารแนบแบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานผลการสอบในหลกสตรToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.รายงานงบประมาณToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.รายงานแนวทางการอบรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.รายงานสวนเพมเตมพเศษToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานการประเมนวทยากรToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานวทยากรและหลกสตรToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานเอกสารการเสนอหลกสตรการอบรมผานเวปToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.รายงานการตงคาToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานหลกสตรการอบรมประจำปToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานรายชอพนกงานในหลกสตรการอบรมประจำปแบบตารางToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.แบบตรวจสอบทงหมดของพนกงานและผลการอบรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานหลกสตรการอบรมแบบสรปจำนวนพนกงานToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานรายชอพนกงานในหลกสตรการอบรมประจำปToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานประวตการฝกอบรมรายคนทมการประเมนแลวToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานประวตการฝกอบรมรายคนทยงไมมการประเมนToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.รายงานคาใชจายจรงของหลกสตรการอบรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TraingCourseEachMonthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.cry1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SandBarManager1
        '
        Me.SandBarManager1.BottomContainer = Me.bottomSandBarDock
        Me.SandBarManager1.LeftContainer = Me.leftSandBarDock
        Me.SandBarManager1.OwnerForm = Me
        Me.SandBarManager1.RightContainer = Me.rightSandBarDock
        Me.SandBarManager1.TopContainer = Me.topSandBarDock
        '
        'bottomSandBarDock
        '
        resources.ApplyResources(Me.bottomSandBarDock, "bottomSandBarDock")
        Me.bottomSandBarDock.Manager = Me.SandBarManager1
        Me.bottomSandBarDock.Name = "bottomSandBarDock"
        '
        'leftSandBarDock
        '
        resources.ApplyResources(Me.leftSandBarDock, "leftSandBarDock")
        Me.leftSandBarDock.Manager = Me.SandBarManager1
        Me.leftSandBarDock.Name = "leftSandBarDock"
        '
        'rightSandBarDock
        '
        resources.ApplyResources(Me.rightSandBarDock, "rightSandBarDock")
        Me.rightSandBarDock.Manager = Me.SandBarManager1
        Me.rightSandBarDock.Name = "rightSandBarDock"
        '
        'topSandBarDock
        '
        resources.ApplyResources(Me.topSandBarDock, "topSandBarDock")
        Me.topSandBarDock.Manager = Me.SandBarManager1
        Me.topSandBarDock.Name = "topSandBarDock"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.DimGray
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        '
        'cry1
        '
        resources.ApplyResources(Me.cry1, "cry1")
        Me.cry1.Name = "cry1"
        Me.cry1.OcxState = CType(resources.GetObject("cry1.OcxState"), System.Windows.Forms.AxHost.State)
        '
        'MA
        '
        resources.ApplyResources(Me.MA, "MA")
        Me.MA.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MA.Name = "MA"
        '
        'CalendarCombo1
        '
        resources.ApplyResources(Me.CalendarCombo1, "CalendarCombo1")
        Me.CalendarCombo1.Name = "CalendarCombo1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ขอมลการฝกอบรมToolStripMenuItem, Me.รายงานToolStripMenuItem, Me.เครองมอToolStripMenuItem, Me.กราฟGraphToolStripMenuItem, Me.การตงคาToolStripMenuItem})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'ขอมลการฝกอบรมToolStripMenuItem
        '
        Me.ขอมลการฝกอบรมToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.กำหนดหวขอการฝกอบรมToolStripMenuItem, Me.จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem, Me.จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem1, Me.กำหนดตารางการฝกอบรมประจำปToolStripMenuItem, Me.บนทกพนกงานหลงเขารบการฝกอบรมToolStripMenuItem, Me.ประวตการฝกอบรมแยกตามพนกงานToolStripMenuItem, Me.ตงงบประมาณการฝกอบรมประจำปToolStripMenuItem, Me.ออกToolStripMenuItem})
        Me.ขอมลการฝกอบรมToolStripMenuItem.Image = My.Resources.Resources.group_data
        Me.ขอมลการฝกอบรมToolStripMenuItem.Name = "ขอมลการฝกอบรมToolStripMenuItem"
        resources.ApplyResources(Me.ขอมลการฝกอบรมToolStripMenuItem, "ขอมลการฝกอบรมToolStripMenuItem")
        '
        'กำหนดหวขอการฝกอบรมToolStripMenuItem
        '
        Me.กำหนดหวขอการฝกอบรมToolStripMenuItem.Image = My.Resources.Resources.snow
        Me.กำหนดหวขอการฝกอบรมToolStripMenuItem.Name = "กำหนดหวขอการฝกอบรมToolStripMenuItem"
        resources.ApplyResources(Me.กำหนดหวขอการฝกอบรมToolStripMenuItem, "กำหนดหวขอการฝกอบรมToolStripMenuItem")
        '
        'จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem
        '
        Me.จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.แนวทางตามผใชกำหนดขนเองToolStripMenuItem, Me.แนวทางเดยวกบผผานทดลองงานแลวToolStripMenuItem, Me.ใหระบบเพมพนกงานลงในแนวทางการฝกอบรมTrainingneedโดยอตโนมตToolStripMenuItem})
        Me.จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem.Image = My.Resources.Resources.findjob
        Me.จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem.Name = "จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem"
        resources.ApplyResources(Me.จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem, "จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem")
        '
        'แนวทางตามผใชกำหนดขนเองToolStripMenuItem
        '
        Me.แนวทางตามผใชกำหนดขนเองToolStripMenuItem.Image = My.Resources.Resources.kaboodleloop
        Me.แนวทางตามผใชกำหนดขนเองToolStripMenuItem.Name = "แนวทางตามผใชกำหนดขนเองToolStripMenuItem"
        resources.ApplyResources(Me.แนวทางตามผใชกำหนดขนเองToolStripMenuItem, "แนวทางตามผใชกำหนดขนเองToolStripMenuItem")
        '
        'แนวทางเดยวกบผผานทดลองงานแลวToolStripMenuItem
        '
        Me.แนวทางเดยวกบผผานทดลองงานแลวToolStripMenuItem.Image = My.Resources.Resources.internet_news_reader
        Me.แนวทางเดยวกบผผานทดลองงานแลวToolStripMenuItem.Name = "แนวทางเดยวกบผผานทดลองงานแลวToolStripMenuItem"
        resources.ApplyResources(Me.แนวทางเดยวกบผผานทดลองงานแลวToolStripMenuItem, "แนวทางเดยวกบผผานทดลองงานแลวToolStripMenuItem")
        '
        'ใหระบบเพมพนกงานลงในแนวทางการฝกอบรมTrainingneedโดยอตโนมตToolStripMenuItem
        '
        Me.ใหระบบเพมพนกงานลงในแนวทางการฝกอบรมTrainingneedโดยอตโนมตToolStripMenuItem.Image = My.Resources.Resources.kcron
        Me.ใหระบบเพมพนกงานลงในแนวทางการฝกอบรมTrainingneedโดยอตโนมตToolStripMenuItem.Name = "ใหระบบเพมพนกงานลงในแนวทางการฝกอบรมTrainingneedโดยอตโนมตToolStripMenuItem"
        resources.ApplyResources(Me.ใหระบบเพมพนกงานลงในแนวทางการฝกอบรมTrainingneedโดยอตโนมตToolStripMenuItem, "ใหระบบเพมพนกงานลงในแนวทางการฝกอบรมTrainingneedโดยอตโนมตToolStripMenuItem")
        '
        'จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem1
        '
        Me.จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem1.Image = My.Resources.Resources.file_manager
        Me.จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem1.Name = "จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem1"
        resources.ApplyResources(Me.จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem1, "จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem1")
        '
        'กำหนดตารางการฝกอบรมประจำปToolStripMenuItem
        '
        Me.กำหนดตารางการฝกอบรมประจำปToolStripMenuItem.Image = My.Resources.Resources.education_course_training
        Me.กำหนดตารางการฝกอบรมประจำปToolStripMenuItem.Name = "กำหนดตารางการฝกอบรมประจำปToolStripMenuItem"
        resources.ApplyResources(Me.กำหนดตารางการฝกอบรมประจำปToolStripMenuItem, "กำหนดตารางการฝกอบรมประจำปToolStripMenuItem")
        '
        'บนทกพนกงานหลงเขารบการฝกอบรมToolStripMenuItem
        '
        Me.บนทกพนกงานหลงเขารบการฝกอบรมToolStripMenuItem.Image = My.Resources.Resources.iFirefox_20_fire
        Me.บนทกพนกงานหลงเขารบการฝกอบรมToolStripMenuItem.Name = "บนทกพนกงานหลงเขารบการฝกอบรมToolStripMenuItem"
        resources.ApplyResources(Me.บนทกพนกงานหลงเขารบการฝกอบรมToolStripMenuItem, "บนทกพนกงานหลงเขารบการฝกอบรมToolStripMenuItem")
        '
        'ประวตการฝกอบรมแยกตามพนกงานToolStripMenuItem
        '
        Me.ประวตการฝกอบรมแยกตามพนกงานToolStripMenuItem.Image = My.Resources.Resources.user_manage
        Me.ประวตการฝกอบรมแยกตามพนกงานToolStripMenuItem.Name = "ประวตการฝกอบรมแยกตามพนกงานToolStripMenuItem"
        resources.ApplyResources(Me.ประวตการฝกอบรมแยกตามพนกงานToolStripMenuItem, "ประวตการฝกอบรมแยกตามพนกงานToolStripMenuItem")
        '
        'ตงงบประมาณการฝกอบรมประจำปToolStripMenuItem
        '
        Me.ตงงบประมาณการฝกอบรมประจำปToolStripMenuItem.Image = My.Resources.Resources.budget
        Me.ตงงบประมาณการฝกอบรมประจำปToolStripMenuItem.Name = "ตงงบประมาณการฝกอบรมประจำปToolStripMenuItem"
        resources.ApplyResources(Me.ตงงบประมาณการฝกอบรมประจำปToolStripMenuItem, "ตงงบประมาณการฝกอบรมประจำปToolStripMenuItem")
        '
        'ออกToolStripMenuItem
        '
        Me.ออกToolStripMenuItem.Image = My.Resources.Resources.xfce_system_exit
        Me.ออกToolStripMenuItem.Name = "ออกToolStripMenuItem"
        resources.ApplyResources(Me.ออกToolStripMenuItem, "ออกToolStripMenuItem")
        '
        'รายงานToolStripMenuItem
        '
        Me.รายงานToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.รายงานวางแผนการอบรมToolStripMenuItem1, Me.รายงานการเตอนการเขาอบรมของพนกงานในแตละเดอนToolStripMenuItem, Me.รายงานผทยงไมไดเขาอบรมตามตารางมชอเขารวมอบรมแตไมมาToolStripMenuItem1, Me.ToolStripSeparator10, Me.รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem2, Me.ToolStripSeparator11, Me.รายงานหลกสตรการอบรมประจำปเดอนToolStripMenuItem1, Me.รายงานประวตการเขาอบรมของพนกงานToolStripMenuItem1, Me.ToolStripSeparator12, Me.รายงานพระราชบญญตสงเสรมการพฒนาฝมอแรงงานToolStripMenuItem1, Me.สท21เอกสารแนบแบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2ToolStripMenuItem1, Me.แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem2, Me.ToolStripSeparator13, Me.รายงานกำหนดใหพนกงานยนยนการเขาอบรมToolStripMenuItem, Me.รายงานผลการสอบในหลกสตรToolStripMenuItem1, Me.รายงานงบประมาณToolStripMenuItem1, Me.รายงานแนวทางการอบรมToolStripMenuItem1, Me.รายงานสวนเพมเตมพเศษToolStripMenuItem1, Me.รายงานการประเมนวทยากรToolStripMenuItem1, Me.รายงานวทยากรและหลกสตรToolStripMenuItem1, Me.รายงานเอกสารการเสนอหลกสตรการอบรมผานเวปToolStripMenuItem1, Me.รายงานสรปจำนวนพนกงานทเขาอบรมในรอบปToolStripMenuItem, Me.รายงานพนกงานทไมไดเขาอบรมในหลกสตรในรอบปToolStripMenuItem, Me.รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem2, Me.ToolStripSeparator14, Me.รายงานการตงคาToolStripMenuItem1})
        Me.รายงานToolStripMenuItem.Image = My.Resources.Resources.Chart_4
        Me.รายงานToolStripMenuItem.Name = "รายงานToolStripMenuItem"
        resources.ApplyResources(Me.รายงานToolStripMenuItem, "รายงานToolStripMenuItem")
        '
        'รายงานวางแผนการอบรมToolStripMenuItem1
        '
        Me.รายงานวางแผนการอบรมToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.รายบคคลToolStripMenuItem1, Me.ปเดอนหวขอการอบรมToolStripMenuItem1})
        Me.รายงานวางแผนการอบรมToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.รายงานวางแผนการอบรมToolStripMenuItem1.Name = "รายงานวางแผนการอบรมToolStripMenuItem1"
        resources.ApplyResources(Me.รายงานวางแผนการอบรมToolStripMenuItem1, "รายงานวางแผนการอบรมToolStripMenuItem1")
        '
        'รายบคคลToolStripMenuItem1
        '
        Me.รายบคคลToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.รายบคคลToolStripMenuItem1.Name = "รายบคคลToolStripMenuItem1"
        resources.ApplyResources(Me.รายบคคลToolStripMenuItem1, "รายบคคลToolStripMenuItem1")
        '
        'ปเดอนหวขอการอบรมToolStripMenuItem1
        '
        Me.ปเดอนหวขอการอบรมToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.ปเดอนหวขอการอบรมToolStripMenuItem1.Name = "ปเดอนหวขอการอบรมToolStripMenuItem1"
        resources.ApplyResources(Me.ปเดอนหวขอการอบรมToolStripMenuItem1, "ปเดอนหวขอการอบรมToolStripMenuItem1")
        '
        'รายงานการเตอนการเขาอบรมของพนกงานในแตละเดอนToolStripMenuItem
        '
        Me.รายงานการเตอนการเขาอบรมของพนกงานในแตละเดอนToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.เตอนผเขาอบรมของแตละเดอนToolStripMenuItem1, Me.ตรวจสอบพนกงานทอยในแผนยงไมไดเขาอบรมในหวขอหลกสตรตามทมรายชอในการอบรมไมเขาอบรมToolStripMenuItem1})
        Me.รายงานการเตอนการเขาอบรมของพนกงานในแตละเดอนToolStripMenuItem.Image = My.Resources.Resources.document
        Me.รายงานการเตอนการเขาอบรมของพนกงานในแตละเดอนToolStripMenuItem.Name = "รายงานการเตอนการเขาอบรมของพนกงานในแตละเดอนToolStripMenuItem"
        resources.ApplyResources(Me.รายงานการเตอนการเขาอบรมของพนกงานในแตละเดอนToolStripMenuItem, "รายงานการเตอนการเขาอบรมของพนกงานในแตละเดอนToolStripMenuItem")
        '
        'เตอนผเขาอบรมของแตละเดอนToolStripMenuItem1
        '
        Me.เตอนผเขาอบรมของแตละเดอนToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.เตอนผเขาอบรมของแตละเดอนToolStripMenuItem1.Name = "เตอนผเขาอบรมของแตละเดอนToolStripMenuItem1"
        resources.ApplyResources(Me.เตอนผเขาอบรมของแตละเดอนToolStripMenuItem1, "เตอนผเขาอบรมของแตละเดอนToolStripMenuItem1")
        '
        'ตรวจสอบพนกงานทอยในแผนยงไมไดเขาอบรมในหวขอหลกสตรตามทมรายชอในการอบรมไมเขาอบรมToolStripMenuItem1
        '
        Me.ตรวจสอบพนกงานทอยในแผนยงไมไดเขาอบรมในหวขอหลกสตรตามทมรายชอในการอบรมไมเขาอบรมToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.ตรวจสอบพนกงานทอยในแผนยงไมไดเขาอบรมในหวขอหลกสตรตามทมรายชอในการอบรมไมเขาอบรมToolStripMenuItem1.Name = "ตรวจสอบพนกงานทอยในแผนยงไมไดเขาอบรมในหวขอหลกสตรตามทมรายชอในการอบรมไมเขาอบรมToolStripMenuItem1"
        resources.ApplyResources(Me.ตรวจสอบพนกงานทอยในแผนยงไมไดเขาอบรมในหวขอหลกสตรตามทมรายชอในการอบรมไมเขาอบรมToolStripMenuItem1, "ตรวจสอบพนกงานทอยในแผนยงไมไดเขาอบรมในหวขอหลกสตรตามทมรายชอในการอบรมไมเขาอบรมToolStripMenuItem1")
        '
        'รายงานผทยงไมไดเขาอบรมตามตารางมชอเขารวมอบรมแตไมมาToolStripMenuItem1
        '
        Me.รายงานผทยงไมไดเขาอบรมตามตารางมชอเขารวมอบรมแตไมมาToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.รายงานผทยงไมไดเขาอบรมตามตารางมชอเขารวมอบรมแตไมมาToolStripMenuItem1.Name = "รายงานผทยงไมไดเขาอบรมตามตารางมชอเขารวมอบรมแตไมมาToolStripMenuItem1"
        resources.ApplyResources(Me.รายงานผทยงไมไดเขาอบรมตามตารางมชอเขารวมอบรมแตไมมาToolStripMenuItem1, "รายงานผทยงไมไดเขาอบรมตามตารางมชอเขารวมอบรมแตไมมาToolStripMenuItem1")
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        resources.ApplyResources(Me.ToolStripSeparator10, "ToolStripSeparator10")
        '
        'รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem2
        '
        Me.รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem2.Image = My.Resources.Resources.document
        Me.รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem2.Name = "รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem2"
        resources.ApplyResources(Me.รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem2, "รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem2")
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        resources.ApplyResources(Me.ToolStripSeparator11, "ToolStripSeparator11")
        '
        'รายงานหลกสตรการอบรมประจำปเดอนToolStripMenuItem1
        '
        Me.รายงานหลกสตรการอบรมประจำปเดอนToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.รายงานหลกสตรการอบรมประจำปToolStripMenuItem1, Me.รายงานรายชอพนกงานในหลกสตรการอบรมประจำปแบบตารางToolStripMenuItem1, Me.แบบตรวจสอบทงหมดของพนกงานและผลการอบรมToolStripMenuItem1, Me.รายงานหลกสตรการอบรมแบบสรปจำนวนพนกงานToolStripMenuItem1, Me.รายงานรายชอพนกงานในหลกสตรการอบรมประจำปToolStripMenuItem1, Me.รายงานรายชอพนกงานในหลกสตรอบรมจำแนกพนกงานทไมเขาอบรมToolStripMenuItem, Me.รายงานประวตการฝกอบรมรายคนทมการประเมนแลวToolStripMenuItem1, Me.รายงานประวตการฝกอบรมรายคนทยงไมมการประเมนToolStripMenuItem1, Me.รายงานคาใชจายจรงของหลกสตรการอบรมToolStripMenuItem1, Me.TraingCourseEachMonthToolStripMenuItem1, Me.TraingCourseEachMonthENGToolStripMenuItem, Me.TraingCourseEachMonthOrganizationToolStripMenuItem})
        Me.รายงานหลกสตรการอบรมประจำปเดอนToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.รายงานหลกสตรการอบรมประจำปเดอนToolStripMenuItem1.Name = "รายงานหลกสตรการอบรมประจำปเดอนToolStripMenuItem1"
        resources.ApplyResources(Me.รายงานหลกสตรการอบรมประจำปเดอนToolStripMenuItem1, "รายงานหลกสตรการอบรมประจำปเดอนToolStripMenuItem1")
        '
        'รายงานหลกสตรการอบรมประจำปToolStripMenuItem1
        '
        Me.รายงานหลกสตรการอบรมประจำปToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.รายงานหลกสตรการอบรมประจำปToolStripMenuItem1.Name = "รายงานหลกสตรการอบรมประจำปToolStripMenuItem1"
        resources.ApplyResources(Me.รายงานหลกสตรการอบรมประจำปToolStripMenuItem1, "รายงานหลกสตรการอบรมประจำปToolStripMenuItem1")
        '
        'รายงานรายชอพนกงานในหลกสตรการอบรมประจำปแบบตารางToolStripMenuItem1
        '
        Me.รายงานรายชอพนกงานในหลกสตรการอบรมประจำปแบบตารางToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.รายงานรายชอพนกงานในหลกสตรการอบรมประจำปแบบตารางToolStripMenuItem1.Name = "รายงานรายชอพนกงานในหลกสตรการอบรมประจำปแบบตารางToolStripMenuItem1"
        resources.ApplyResources(Me.รายงานรายชอพนกงานในหลกสตรการอบรมประจำปแบบตารางToolStripMenuItem1, "รายงานรายชอพนกงานในหลกสตรการอบรมประจำปแบบตารางToolStripMenuItem1")
        '
        'แบบตรวจสอบทงหมดของพนกงานและผลการอบรมToolStripMenuItem1
        '
        Me.แบบตรวจสอบทงหมดของพนกงานและผลการอบรมToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.แบบตรวจสอบทงหมดของพนกงานและผลการอบรมToolStripMenuItem1.Name = "แบบตรวจสอบทงหมดของพนกงานและผลการอบรมToolStripMenuItem1"
        resources.ApplyResources(Me.แบบตรวจสอบทงหมดของพนกงานและผลการอบรมToolStripMenuItem1, "แบบตรวจสอบทงหมดของพนกงานและผลการอบรมToolStripMenuItem1")
        '
        'รายงานหลกสตรการอบรมแบบสรปจำนวนพนกงานToolStripMenuItem1
        '
        Me.รายงานหลกสตรการอบรมแบบสรปจำนวนพนกงานToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.รายงานหลกสตรการอบรมแบบสรปจำนวนพนกงานToolStripMenuItem1.Name = "รายงานหลกสตรการอบรมแบบสรปจำนวนพนกงานToolStripMenuItem1"
        resources.ApplyResources(Me.รายงานหลกสตรการอบรมแบบสรปจำนวนพนกงานToolStripMenuItem1, "รายงานหลกสตรการอบรมแบบสรปจำนวนพนกงานToolStripMenuItem1")
        '
        'รายงานรายชอพนกงานในหลกสตรการอบรมประจำปToolStripMenuItem1
        '
        Me.รายงานรายชอพนกงานในหลกสตรการอบรมประจำปToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.รายงานรายชอพนกงานในหลกสตรการอบรมประจำปToolStripMenuItem1.Name = "รายงานรายชอพนกงานในหลกสตรการอบรมประจำปToolStripMenuItem1"
        resources.ApplyResources(Me.รายงานรายชอพนกงานในหลกสตรการอบรมประจำปToolStripMenuItem1, "รายงานรายชอพนกงานในหลกสตรการอบรมประจำปToolStripMenuItem1")
        '
        'รายงานรายชอพนกงานในหลกสตรอบรมจำแนกพนกงานทไมเขาอบรมToolStripMenuItem
        '
        Me.รายงานรายชอพนกงานในหลกสตรอบรมจำแนกพนกงานทไมเขาอบรมToolStripMenuItem.Image = My.Resources.Resources.document
        Me.รายงานรายชอพนกงานในหลกสตรอบรมจำแนกพนกงานทไมเขาอบรมToolStripMenuItem.Name = "รายงานรายชอพนกงานในหลกสตรอบรมจำแนกพนกงานทไมเขาอบรมToolStripMenuItem"
        resources.ApplyResources(Me.รายงานรายชอพนกงานในหลกสตรอบรมจำแนกพนกงานทไมเขาอบรมToolStripMenuItem, "รายงานรายชอพนกงานในหลกสตรอบรมจำแนกพนกงานทไมเขาอบรมToolStripMenuItem")
        '
        'รายงานประวตการฝกอบรมรายคนทมการประเมนแลวToolStripMenuItem1
        '
        Me.รายงานประวตการฝกอบรมรายคนทมการประเมนแลวToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.รายงานประวตการฝกอบรมรายคนทมการประเมนแลวToolStripMenuItem1.Name = "รายงานประวตการฝกอบรมรายคนทมการประเมนแลวToolStripMenuItem1"
        resources.ApplyResources(Me.รายงานประวตการฝกอบรมรายคนทมการประเมนแลวToolStripMenuItem1, "รายงานประวตการฝกอบรมรายคนทมการประเมนแลวToolStripMenuItem1")
        '
        'รายงานประวตการฝกอบรมรายคนทยงไมมการประเมนToolStripMenuItem1
        '
        Me.รายงานประวตการฝกอบรมรายคนทยงไมมการประเมนToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.รายงานประวตการฝกอบรมรายคนทยงไมมการประเมนToolStripMenuItem1.Name = "รายงานประวตการฝกอบรมรายคนทยงไมมการประเมนToolStripMenuItem1"
        resources.ApplyResources(Me.รายงานประวตการฝกอบรมรายคนทยงไมมการประเมนToolStripMenuItem1, "รายงานประวตการฝกอบรมรายคนทยงไมมการประเมนToolStripMenuItem1")
        '
        'รายงานคาใชจายจรงของหลกสตรการอบรมToolStripMenuItem1
        '
        Me.รายงานคาใชจายจรงของหลกสตรการอบรมToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.รายงานคาใชจายจรงของหลกสตรการอบรมToolStripMenuItem1.Name = "รายงานคาใชจายจรงของหลกสตรการอบรมToolStripMenuItem1"
        resources.ApplyResources(Me.รายงานคาใชจายจรงของหลกสตรการอบรมToolStripMenuItem1, "รายงานคาใชจายจรงของหลกสตรการอบรมToolStripMenuItem1")
        '
        'TraingCourseEachMonthToolStripMenuItem1
        '
        Me.TraingCourseEachMonthToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.TraingCourseEachMonthToolStripMenuItem1.Name = "TraingCourseEachMonthToolStripMenuItem1"
        resources.ApplyResources(Me.TraingCourseEachMonthToolStripMenuItem1, "TraingCourseEachMonthToolStripMenuItem1")
        '
        'TraingCourseEachMonthENGToolStripMenuItem
        '
        Me.TraingCourseEachMonthENGToolStripMenuItem.Image = My.Resources.Resources.document
        Me.TraingCourseEachMonthENGToolStripMenuItem.Name = "TraingCourseEachMonthENGToolStripMenuItem"
        resources.ApplyResources(Me.TraingCourseEachMonthENGToolStripMenuItem, "TraingCourseEachMonthENGToolStripMenuItem")
        '
        'TraingCourseEachMonthOrganizationToolStripMenuItem
        '
        Me.TraingCourseEachMonthOrganizationToolStripMenuItem.Name = "TraingCourseEachMonthOrganizationToolStripMenuItem"
        resources.ApplyResources(Me.TraingCourseEachMonthOrganizationToolStripMenuItem, "TraingCourseEachMonthOrganizationToolStripMenuItem")
        '
        'รายงานประวตการเขาอบรมของพนกงานToolStripMenuItem1
        '
        Me.รายงานประวตการเขาอบรมของพนกงานToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.แบบตรวจสอบทงหมดของพนกงานToolStripMenuItem, Me.แบบมหมายเลขบตรประชาชนและผลการอบรมToolStripMenuItem, Me.สรปการฝกอบรมของพนกงานทงหมดToolStripMenuItem, Me.การเขาอบรมพนกงานเฉพาะทมการประเมนการอบรมToolStripMenuItem, Me.แบบคะแนนToolStripMenuItem, Me.แบบแสดงประวตการยายตำแหนงมรปพนกงานToolStripMenuItem, Me.แบบแสดงประวตการยายตำแหนงมรปพนกงานเกรดผลToolStripMenuItem, Me.แบบรายงานPersonalTrainingRecordToolStripMenuItem, Me.แบบรายงานPersonalTrainingRecordcToolStripMenuItem, Me.แบบรายงานPersonalTrainingRecord2ToolStripMenuItem, Me.IndividaulTrainingRecordToolStripMenuItem, Me.IndividualTrainingRecordOrganizationToolStripMenuItem, Me.รายงานหลกสตรการอบรมประจำปYearlyTotalToolStripMenuItem})
        Me.รายงานประวตการเขาอบรมของพนกงานToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.รายงานประวตการเขาอบรมของพนกงานToolStripMenuItem1.Name = "รายงานประวตการเขาอบรมของพนกงานToolStripMenuItem1"
        resources.ApplyResources(Me.รายงานประวตการเขาอบรมของพนกงานToolStripMenuItem1, "รายงานประวตการเขาอบรมของพนกงานToolStripMenuItem1")
        '
        'แบบตรวจสอบทงหมดของพนกงานToolStripMenuItem
        '
        Me.แบบตรวจสอบทงหมดของพนกงานToolStripMenuItem.Image = My.Resources.Resources.document
        Me.แบบตรวจสอบทงหมดของพนกงานToolStripMenuItem.Name = "แบบตรวจสอบทงหมดของพนกงานToolStripMenuItem"
        resources.ApplyResources(Me.แบบตรวจสอบทงหมดของพนกงานToolStripMenuItem, "แบบตรวจสอบทงหมดของพนกงานToolStripMenuItem")
        '
        'แบบมหมายเลขบตรประชาชนและผลการอบรมToolStripMenuItem
        '
        Me.แบบมหมายเลขบตรประชาชนและผลการอบรมToolStripMenuItem.Image = My.Resources.Resources.document
        Me.แบบมหมายเลขบตรประชาชนและผลการอบรมToolStripMenuItem.Name = "แบบมหมายเลขบตรประชาชนและผลการอบรมToolStripMenuItem"
        resources.ApplyResources(Me.แบบมหมายเลขบตรประชาชนและผลการอบรมToolStripMenuItem, "แบบมหมายเลขบตรประชาชนและผลการอบรมToolStripMenuItem")
        '
        'สรปการฝกอบรมของพนกงานทงหมดToolStripMenuItem
        '
        Me.สรปการฝกอบรมของพนกงานทงหมดToolStripMenuItem.Image = My.Resources.Resources.document
        Me.สรปการฝกอบรมของพนกงานทงหมดToolStripMenuItem.Name = "สรปการฝกอบรมของพนกงานทงหมดToolStripMenuItem"
        resources.ApplyResources(Me.สรปการฝกอบรมของพนกงานทงหมดToolStripMenuItem, "สรปการฝกอบรมของพนกงานทงหมดToolStripMenuItem")
        '
        'การเขาอบรมพนกงานเฉพาะทมการประเมนการอบรมToolStripMenuItem
        '
        Me.การเขาอบรมพนกงานเฉพาะทมการประเมนการอบรมToolStripMenuItem.Image = My.Resources.Resources.document
        Me.การเขาอบรมพนกงานเฉพาะทมการประเมนการอบรมToolStripMenuItem.Name = "การเขาอบรมพนกงานเฉพาะทมการประเมนการอบรมToolStripMenuItem"
        resources.ApplyResources(Me.การเขาอบรมพนกงานเฉพาะทมการประเมนการอบรมToolStripMenuItem, "การเขาอบรมพนกงานเฉพาะทมการประเมนการอบรมToolStripMenuItem")
        '
        'แบบคะแนนToolStripMenuItem
        '
        Me.แบบคะแนนToolStripMenuItem.Image = My.Resources.Resources.document
        Me.แบบคะแนนToolStripMenuItem.Name = "แบบคะแนนToolStripMenuItem"
        resources.ApplyResources(Me.แบบคะแนนToolStripMenuItem, "แบบคะแนนToolStripMenuItem")
        '
        'แบบแสดงประวตการยายตำแหนงมรปพนกงานToolStripMenuItem
        '
        Me.แบบแสดงประวตการยายตำแหนงมรปพนกงานToolStripMenuItem.Image = My.Resources.Resources.document
        Me.แบบแสดงประวตการยายตำแหนงมรปพนกงานToolStripMenuItem.Name = "แบบแสดงประวตการยายตำแหนงมรปพนกงานToolStripMenuItem"
        resources.ApplyResources(Me.แบบแสดงประวตการยายตำแหนงมรปพนกงานToolStripMenuItem, "แบบแสดงประวตการยายตำแหนงมรปพนกงานToolStripMenuItem")
        '
        'แบบแสดงประวตการยายตำแหนงมรปพนกงานเกรดผลToolStripMenuItem
        '
        Me.แบบแสดงประวตการยายตำแหนงมรปพนกงานเกรดผลToolStripMenuItem.Image = My.Resources.Resources.document
        Me.แบบแสดงประวตการยายตำแหนงมรปพนกงานเกรดผลToolStripMenuItem.Name = "แบบแสดงประวตการยายตำแหนงมรปพนกงานเกรดผลToolStripMenuItem"
        resources.ApplyResources(Me.แบบแสดงประวตการยายตำแหนงมรปพนกงานเกรดผลToolStripMenuItem, "แบบแสดงประวตการยายตำแหนงมรปพนกงานเกรดผลToolStripMenuItem")
        '
        'แบบรายงานPersonalTrainingRecordToolStripMenuItem
        '
        Me.แบบรายงานPersonalTrainingRecordToolStripMenuItem.Image = My.Resources.Resources.document
        Me.แบบรายงานPersonalTrainingRecordToolStripMenuItem.Name = "แบบรายงานPersonalTrainingRecordToolStripMenuItem"
        resources.ApplyResources(Me.แบบรายงานPersonalTrainingRecordToolStripMenuItem, "แบบรายงานPersonalTrainingRecordToolStripMenuItem")
        '
        'แบบรายงานPersonalTrainingRecordcToolStripMenuItem
        '
        Me.แบบรายงานPersonalTrainingRecordcToolStripMenuItem.Name = "แบบรายงานPersonalTrainingRecordcToolStripMenuItem"
        resources.ApplyResources(Me.แบบรายงานPersonalTrainingRecordcToolStripMenuItem, "แบบรายงานPersonalTrainingRecordcToolStripMenuItem")
        '
        'แบบรายงานPersonalTrainingRecord2ToolStripMenuItem
        '
        Me.แบบรายงานPersonalTrainingRecord2ToolStripMenuItem.Image = My.Resources.Resources.document
        Me.แบบรายงานPersonalTrainingRecord2ToolStripMenuItem.Name = "แบบรายงานPersonalTrainingRecord2ToolStripMenuItem"
        resources.ApplyResources(Me.แบบรายงานPersonalTrainingRecord2ToolStripMenuItem, "แบบรายงานPersonalTrainingRecord2ToolStripMenuItem")
        '
        'IndividaulTrainingRecordToolStripMenuItem
        '
        Me.IndividaulTrainingRecordToolStripMenuItem.Image = My.Resources.Resources.document
        Me.IndividaulTrainingRecordToolStripMenuItem.Name = "IndividaulTrainingRecordToolStripMenuItem"
        resources.ApplyResources(Me.IndividaulTrainingRecordToolStripMenuItem, "IndividaulTrainingRecordToolStripMenuItem")
        '
        'IndividualTrainingRecordOrganizationToolStripMenuItem
        '
        Me.IndividualTrainingRecordOrganizationToolStripMenuItem.Name = "IndividualTrainingRecordOrganizationToolStripMenuItem"
        resources.ApplyResources(Me.IndividualTrainingRecordOrganizationToolStripMenuItem, "IndividualTrainingRecordOrganizationToolStripMenuItem")
        '
        'รายงานหลกสตรการอบรมประจำปYearlyTotalToolStripMenuItem
        '
        Me.รายงานหลกสตรการอบรมประจำปYearlyTotalToolStripMenuItem.Image = My.Resources.Resources.document
        Me.รายงานหลกสตรการอบรมประจำปYearlyTotalToolStripMenuItem.Name = "รายงานหลกสตรการอบรมประจำปYearlyTotalToolStripMenuItem"
        resources.ApplyResources(Me.รายงานหลกสตรการอบรมประจำปYearlyTotalToolStripMenuItem, "รายงานหลกสตรการอบรมประจำปYearlyTotalToolStripMenuItem")
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        resources.ApplyResources(Me.ToolStripSeparator12, "ToolStripSeparator12")
        '
        'รายงานพระราชบญญตสงเสรมการพฒนาฝมอแรงงานToolStripMenuItem1
        '
        Me.รายงานพระราชบญญตสงเสรมการพฒนาฝมอแรงงานToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ฝยฝป1คำรบรองเกยวกบหลกสตรและคาใชจายToolStripMenuItem, Me.ฝยฝป21รายละเอยดเกยวกบหลกสตรและคาใชจายกรณจดเองToolStripMenuItem, Me.ฝยฝป22รายละเอยดเกยวกบหลกสตรและคาใชจายกรณจดฝกทอนToolStripMenuItem, Me.ฝยฝป3ใบลงทะเบยนการฝกอบรมToolStripMenuItem})
        Me.รายงานพระราชบญญตสงเสรมการพฒนาฝมอแรงงานToolStripMenuItem1.Image = My.Resources.Resources.Chart_4
        Me.รายงานพระราชบญญตสงเสรมการพฒนาฝมอแรงงานToolStripMenuItem1.Name = "รายงานพระราชบญญตสงเสรมการพฒนาฝมอแรงงานToolStripMenuItem1"
        resources.ApplyResources(Me.รายงานพระราชบญญตสงเสรมการพฒนาฝมอแรงงานToolStripMenuItem1, "รายงานพระราชบญญตสงเสรมการพฒนาฝมอแรงงานToolStripMenuItem1")
        '
        'ฝยฝป1คำรบรองเกยวกบหลกสตรและคาใชจายToolStripMenuItem
        '
        Me.ฝยฝป1คำรบรองเกยวกบหลกสตรและคาใชจายToolStripMenuItem.Image = My.Resources.Resources.Chart_4
        Me.ฝยฝป1คำรบรองเกยวกบหลกสตรและคาใชจายToolStripMenuItem.Name = "ฝยฝป1คำรบรองเกยวกบหลกสตรและคาใชจายToolStripMenuItem"
        resources.ApplyResources(Me.ฝยฝป1คำรบรองเกยวกบหลกสตรและคาใชจายToolStripMenuItem, "ฝยฝป1คำรบรองเกยวกบหลกสตรและคาใชจายToolStripMenuItem")
        '
        'ฝยฝป21รายละเอยดเกยวกบหลกสตรและคาใชจายกรณจดเองToolStripMenuItem
        '
        Me.ฝยฝป21รายละเอยดเกยวกบหลกสตรและคาใชจายกรณจดเองToolStripMenuItem.Image = My.Resources.Resources.Chart_4
        Me.ฝยฝป21รายละเอยดเกยวกบหลกสตรและคาใชจายกรณจดเองToolStripMenuItem.Name = "ฝยฝป21รายละเอยดเกยวกบหลกสตรและคาใชจายกรณจดเองToolStripMenuItem"
        resources.ApplyResources(Me.ฝยฝป21รายละเอยดเกยวกบหลกสตรและคาใชจายกรณจดเองToolStripMenuItem, "ฝยฝป21รายละเอยดเกยวกบหลกสตรและคาใชจายกรณจดเองToolStripMenuItem")
        '
        'ฝยฝป22รายละเอยดเกยวกบหลกสตรและคาใชจายกรณจดฝกทอนToolStripMenuItem
        '
        Me.ฝยฝป22รายละเอยดเกยวกบหลกสตรและคาใชจายกรณจดฝกทอนToolStripMenuItem.Image = My.Resources.Resources.Chart_4
        Me.ฝยฝป22รายละเอยดเกยวกบหลกสตรและคาใชจายกรณจดฝกทอนToolStripMenuItem.Name = "ฝยฝป22รายละเอยดเกยวกบหลกสตรและคาใชจายกรณจดฝกทอนToolStripMenuItem"
        resources.ApplyResources(Me.ฝยฝป22รายละเอยดเกยวกบหลกสตรและคาใชจายกรณจดฝกทอนToolStripMenuItem, "ฝยฝป22รายละเอยดเกยวกบหลกสตรและคาใชจายกรณจดฝกทอนToolStripMenuItem")
        '
        'ฝยฝป3ใบลงทะเบยนการฝกอบรมToolStripMenuItem
        '
        Me.ฝยฝป3ใบลงทะเบยนการฝกอบรมToolStripMenuItem.Image = My.Resources.Resources.Chart_4
        Me.ฝยฝป3ใบลงทะเบยนการฝกอบรมToolStripMenuItem.Name = "ฝยฝป3ใบลงทะเบยนการฝกอบรมToolStripMenuItem"
        resources.ApplyResources(Me.ฝยฝป3ใบลงทะเบยนการฝกอบรมToolStripMenuItem, "ฝยฝป3ใบลงทะเบยนการฝกอบรมToolStripMenuItem")
        '
        'สท21เอกสารแนบแบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2ToolStripMenuItem1
        '
        Me.สท21เอกสารแนบแบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2ToolStripMenuItem1.Image = My.Resources.Resources.Chart_4
        Me.สท21เอกสารแนบแบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2ToolStripMenuItem1.Name = "สท21เอกสารแนบแบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2ToolStripMenuItem1"
        resources.ApplyResources(Me.สท21เอกสารแนบแบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2ToolStripMenuItem1, "สท21เอกสารแนบแบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2ToolStripMenuItem1")
        '
        'แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem2
        '
        Me.แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem2.Image = My.Resources.Resources.Chart_4
        Me.แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem2.Name = "แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem2"
        resources.ApplyResources(Me.แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem2, "แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem2")
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        resources.ApplyResources(Me.ToolStripSeparator13, "ToolStripSeparator13")
        '
        'รายงานกำหนดใหพนกงานยนยนการเขาอบรมToolStripMenuItem
        '
        Me.รายงานกำหนดใหพนกงานยนยนการเขาอบรมToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.แบบ3ToolStripMenuItem, Me.แบบ4ToolStripMenuItem})
        Me.รายงานกำหนดใหพนกงานยนยนการเขาอบรมToolStripMenuItem.Image = My.Resources.Resources.document
        Me.รายงานกำหนดใหพนกงานยนยนการเขาอบรมToolStripMenuItem.Name = "รายงานกำหนดใหพนกงานยนยนการเขาอบรมToolStripMenuItem"
        resources.ApplyResources(Me.รายงานกำหนดใหพนกงานยนยนการเขาอบรมToolStripMenuItem, "รายงานกำหนดใหพนกงานยนยนการเขาอบรมToolStripMenuItem")
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = My.Resources.Resources.document
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = My.Resources.Resources.document
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        resources.ApplyResources(Me.ToolStripMenuItem3, "ToolStripMenuItem3")
        '
        'แบบ3ToolStripMenuItem
        '
        Me.แบบ3ToolStripMenuItem.Image = My.Resources.Resources.document
        Me.แบบ3ToolStripMenuItem.Name = "แบบ3ToolStripMenuItem"
        resources.ApplyResources(Me.แบบ3ToolStripMenuItem, "แบบ3ToolStripMenuItem")
        '
        'แบบ4ToolStripMenuItem
        '
        Me.แบบ4ToolStripMenuItem.Image = My.Resources.Resources.document
        Me.แบบ4ToolStripMenuItem.Name = "แบบ4ToolStripMenuItem"
        resources.ApplyResources(Me.แบบ4ToolStripMenuItem, "แบบ4ToolStripMenuItem")
        '
        'รายงานผลการสอบในหลกสตรToolStripMenuItem1
        '
        Me.รายงานผลการสอบในหลกสตรToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.รายงานผลการสอบในหลกสตรToolStripMenuItem1.Name = "รายงานผลการสอบในหลกสตรToolStripMenuItem1"
        resources.ApplyResources(Me.รายงานผลการสอบในหลกสตรToolStripMenuItem1, "รายงานผลการสอบในหลกสตรToolStripMenuItem1")
        '
        'รายงานงบประมาณToolStripMenuItem1
        '
        Me.รายงานงบประมาณToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.งบประมาณฝายToolStripMenuItem, Me.งบประมาณแผนกToolStripMenuItem, Me.งบประมาณระดบพนกงานToolStripMenuItem})
        Me.รายงานงบประมาณToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.รายงานงบประมาณToolStripMenuItem1.Name = "รายงานงบประมาณToolStripMenuItem1"
        resources.ApplyResources(Me.รายงานงบประมาณToolStripMenuItem1, "รายงานงบประมาณToolStripMenuItem1")
        '
        'งบประมาณฝายToolStripMenuItem
        '
        Me.งบประมาณฝายToolStripMenuItem.Image = My.Resources.Resources.document
        Me.งบประมาณฝายToolStripMenuItem.Name = "งบประมาณฝายToolStripMenuItem"
        resources.ApplyResources(Me.งบประมาณฝายToolStripMenuItem, "งบประมาณฝายToolStripMenuItem")
        '
        'งบประมาณแผนกToolStripMenuItem
        '
        Me.งบประมาณแผนกToolStripMenuItem.Image = My.Resources.Resources.document
        Me.งบประมาณแผนกToolStripMenuItem.Name = "งบประมาณแผนกToolStripMenuItem"
        resources.ApplyResources(Me.งบประมาณแผนกToolStripMenuItem, "งบประมาณแผนกToolStripMenuItem")
        '
        'งบประมาณระดบพนกงานToolStripMenuItem
        '
        Me.งบประมาณระดบพนกงานToolStripMenuItem.Image = My.Resources.Resources.document
        Me.งบประมาณระดบพนกงานToolStripMenuItem.Name = "งบประมาณระดบพนกงานToolStripMenuItem"
        resources.ApplyResources(Me.งบประมาณระดบพนกงานToolStripMenuItem, "งบประมาณระดบพนกงานToolStripMenuItem")
        '
        'รายงานแนวทางการอบรมToolStripMenuItem1
        '
        Me.รายงานแนวทางการอบรมToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ตามกลมขอมลToolStripMenuItem, Me.รายบคคลToolStripMenuItem2})
        Me.รายงานแนวทางการอบรมToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.รายงานแนวทางการอบรมToolStripMenuItem1.Name = "รายงานแนวทางการอบรมToolStripMenuItem1"
        resources.ApplyResources(Me.รายงานแนวทางการอบรมToolStripMenuItem1, "รายงานแนวทางการอบรมToolStripMenuItem1")
        '
        'ตามกลมขอมลToolStripMenuItem
        '
        Me.ตามกลมขอมลToolStripMenuItem.Image = My.Resources.Resources.document
        Me.ตามกลมขอมลToolStripMenuItem.Name = "ตามกลมขอมลToolStripMenuItem"
        resources.ApplyResources(Me.ตามกลมขอมลToolStripMenuItem, "ตามกลมขอมลToolStripMenuItem")
        '
        'รายบคคลToolStripMenuItem2
        '
        Me.รายบคคลToolStripMenuItem2.Image = My.Resources.Resources.document
        Me.รายบคคลToolStripMenuItem2.Name = "รายบคคลToolStripMenuItem2"
        resources.ApplyResources(Me.รายบคคลToolStripMenuItem2, "รายบคคลToolStripMenuItem2")
        '
        'รายงานสวนเพมเตมพเศษToolStripMenuItem1
        '
        Me.รายงานสวนเพมเตมพเศษToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ชดประเมนตองใชแลวเทานนToolStripMenuItem})
        Me.รายงานสวนเพมเตมพเศษToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.รายงานสวนเพมเตมพเศษToolStripMenuItem1.Name = "รายงานสวนเพมเตมพเศษToolStripMenuItem1"
        resources.ApplyResources(Me.รายงานสวนเพมเตมพเศษToolStripMenuItem1, "รายงานสวนเพมเตมพเศษToolStripMenuItem1")
        '
        'ชดประเมนตองใชแลวเทานนToolStripMenuItem
        '
        Me.ชดประเมนตองใชแลวเทานนToolStripMenuItem.Image = My.Resources.Resources.document
        Me.ชดประเมนตองใชแลวเทานนToolStripMenuItem.Name = "ชดประเมนตองใชแลวเทานนToolStripMenuItem"
        resources.ApplyResources(Me.ชดประเมนตองใชแลวเทานนToolStripMenuItem, "ชดประเมนตองใชแลวเทานนToolStripMenuItem")
        '
        'รายงานการประเมนวทยากรToolStripMenuItem1
        '
        Me.รายงานการประเมนวทยากรToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.การประเมนเกรดอตโนมตToolStripMenuItem1, Me.โจทยคำตอบทใชประเมนToolStripMenuItem, Me.พนกงานประเมนในWebToolStripMenuItem})
        Me.รายงานการประเมนวทยากรToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.รายงานการประเมนวทยากรToolStripMenuItem1.Name = "รายงานการประเมนวทยากรToolStripMenuItem1"
        resources.ApplyResources(Me.รายงานการประเมนวทยากรToolStripMenuItem1, "รายงานการประเมนวทยากรToolStripMenuItem1")
        '
        'การประเมนเกรดอตโนมตToolStripMenuItem1
        '
        Me.การประเมนเกรดอตโนมตToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.การประเมนเกรดอตโนมตToolStripMenuItem1.Name = "การประเมนเกรดอตโนมตToolStripMenuItem1"
        resources.ApplyResources(Me.การประเมนเกรดอตโนมตToolStripMenuItem1, "การประเมนเกรดอตโนมตToolStripMenuItem1")
        '
        'โจทยคำตอบทใชประเมนToolStripMenuItem
        '
        Me.โจทยคำตอบทใชประเมนToolStripMenuItem.Image = My.Resources.Resources.document
        Me.โจทยคำตอบทใชประเมนToolStripMenuItem.Name = "โจทยคำตอบทใชประเมนToolStripMenuItem"
        resources.ApplyResources(Me.โจทยคำตอบทใชประเมนToolStripMenuItem, "โจทยคำตอบทใชประเมนToolStripMenuItem")
        '
        'พนกงานประเมนในWebToolStripMenuItem
        '
        Me.พนกงานประเมนในWebToolStripMenuItem.Image = My.Resources.Resources.document
        Me.พนกงานประเมนในWebToolStripMenuItem.Name = "พนกงานประเมนในWebToolStripMenuItem"
        resources.ApplyResources(Me.พนกงานประเมนในWebToolStripMenuItem, "พนกงานประเมนในWebToolStripMenuItem")
        '
        'รายงานวทยากรและหลกสตรToolStripMenuItem1
        '
        Me.รายงานวทยากรและหลกสตรToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.รายงานวทยากรและหลกสตรToolStripMenuItem1.Name = "รายงานวทยากรและหลกสตรToolStripMenuItem1"
        resources.ApplyResources(Me.รายงานวทยากรและหลกสตรToolStripMenuItem1, "รายงานวทยากรและหลกสตรToolStripMenuItem1")
        '
        'รายงานเอกสารการเสนอหลกสตรการอบรมผานเวปToolStripMenuItem1
        '
        Me.รายงานเอกสารการเสนอหลกสตรการอบรมผานเวปToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.การเขารบการฝกอบรมToolStripMenuItem, Me.ผลการเสนอขออบรมผานเวปToolStripMenuItem, Me.ตวแทนขออนมตToolStripMenuItem, Me.ผลการดำเนนงานหลงการอบรมToolStripMenuItem, Me.การขอยกเลกการฝกอบรมToolStripMenuItem})
        Me.รายงานเอกสารการเสนอหลกสตรการอบรมผานเวปToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.รายงานเอกสารการเสนอหลกสตรการอบรมผานเวปToolStripMenuItem1.Name = "รายงานเอกสารการเสนอหลกสตรการอบรมผานเวปToolStripMenuItem1"
        resources.ApplyResources(Me.รายงานเอกสารการเสนอหลกสตรการอบรมผานเวปToolStripMenuItem1, "รายงานเอกสารการเสนอหลกสตรการอบรมผานเวปToolStripMenuItem1")
        '
        'การเขารบการฝกอบรมToolStripMenuItem
        '
        Me.การเขารบการฝกอบรมToolStripMenuItem.Image = My.Resources.Resources.document
        Me.การเขารบการฝกอบรมToolStripMenuItem.Name = "การเขารบการฝกอบรมToolStripMenuItem"
        resources.ApplyResources(Me.การเขารบการฝกอบรมToolStripMenuItem, "การเขารบการฝกอบรมToolStripMenuItem")
        '
        'ผลการเสนอขออบรมผานเวปToolStripMenuItem
        '
        Me.ผลการเสนอขออบรมผานเวปToolStripMenuItem.Image = My.Resources.Resources.document
        Me.ผลการเสนอขออบรมผานเวปToolStripMenuItem.Name = "ผลการเสนอขออบรมผานเวปToolStripMenuItem"
        resources.ApplyResources(Me.ผลการเสนอขออบรมผานเวปToolStripMenuItem, "ผลการเสนอขออบรมผานเวปToolStripMenuItem")
        '
        'ตวแทนขออนมตToolStripMenuItem
        '
        Me.ตวแทนขออนมตToolStripMenuItem.Image = My.Resources.Resources.document
        Me.ตวแทนขออนมตToolStripMenuItem.Name = "ตวแทนขออนมตToolStripMenuItem"
        resources.ApplyResources(Me.ตวแทนขออนมตToolStripMenuItem, "ตวแทนขออนมตToolStripMenuItem")
        '
        'ผลการดำเนนงานหลงการอบรมToolStripMenuItem
        '
        Me.ผลการดำเนนงานหลงการอบรมToolStripMenuItem.Image = My.Resources.Resources.document
        Me.ผลการดำเนนงานหลงการอบรมToolStripMenuItem.Name = "ผลการดำเนนงานหลงการอบรมToolStripMenuItem"
        resources.ApplyResources(Me.ผลการดำเนนงานหลงการอบรมToolStripMenuItem, "ผลการดำเนนงานหลงการอบรมToolStripMenuItem")
        '
        'การขอยกเลกการฝกอบรมToolStripMenuItem
        '
        Me.การขอยกเลกการฝกอบรมToolStripMenuItem.Image = My.Resources.Resources.document
        Me.การขอยกเลกการฝกอบรมToolStripMenuItem.Name = "การขอยกเลกการฝกอบรมToolStripMenuItem"
        resources.ApplyResources(Me.การขอยกเลกการฝกอบรมToolStripMenuItem, "การขอยกเลกการฝกอบรมToolStripMenuItem")
        '
        'รายงานสรปจำนวนพนกงานทเขาอบรมในรอบปToolStripMenuItem
        '
        Me.รายงานสรปจำนวนพนกงานทเขาอบรมในรอบปToolStripMenuItem.Image = My.Resources.Resources.document
        Me.รายงานสรปจำนวนพนกงานทเขาอบรมในรอบปToolStripMenuItem.Name = "รายงานสรปจำนวนพนกงานทเขาอบรมในรอบปToolStripMenuItem"
        resources.ApplyResources(Me.รายงานสรปจำนวนพนกงานทเขาอบรมในรอบปToolStripMenuItem, "รายงานสรปจำนวนพนกงานทเขาอบรมในรอบปToolStripMenuItem")
        '
        'รายงานพนกงานทไมไดเขาอบรมในหลกสตรในรอบปToolStripMenuItem
        '
        Me.รายงานพนกงานทไมไดเขาอบรมในหลกสตรในรอบปToolStripMenuItem.Image = My.Resources.Resources.document
        Me.รายงานพนกงานทไมไดเขาอบรมในหลกสตรในรอบปToolStripMenuItem.Name = "รายงานพนกงานทไมไดเขาอบรมในหลกสตรในรอบปToolStripMenuItem"
        resources.ApplyResources(Me.รายงานพนกงานทไมไดเขาอบรมในหลกสตรในรอบปToolStripMenuItem, "รายงานพนกงานทไมไดเขาอบรมในหลกสตรในรอบปToolStripMenuItem")
        '
        'รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem2
        '
        Me.รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem2.Image = My.Resources.Resources.document
        Me.รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem2.Name = "รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem2"
        resources.ApplyResources(Me.รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem2, "รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem2")
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        resources.ApplyResources(Me.ToolStripSeparator14, "ToolStripSeparator14")
        '
        'รายงานการตงคาToolStripMenuItem1
        '
        Me.รายงานการตงคาToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.สถานทฝกอบรมToolStripMenuItem, Me.หนวยงานทอบรมToolStripMenuItem, Me.วทยากรToolStripMenuItem, Me.ประเภทการฝกอบรมToolStripMenuItem, Me.TypeOfTrainingToolStripMenuItem, Me.หมวดToolStripMenuItem, Me.หวขอToolStripMenuItem, Me.หลกสตรToolStripMenuItem})
        Me.รายงานการตงคาToolStripMenuItem1.Image = My.Resources.Resources.document
        Me.รายงานการตงคาToolStripMenuItem1.Name = "รายงานการตงคาToolStripMenuItem1"
        resources.ApplyResources(Me.รายงานการตงคาToolStripMenuItem1, "รายงานการตงคาToolStripMenuItem1")
        '
        'สถานทฝกอบรมToolStripMenuItem
        '
        Me.สถานทฝกอบรมToolStripMenuItem.Image = My.Resources.Resources.document
        Me.สถานทฝกอบรมToolStripMenuItem.Name = "สถานทฝกอบรมToolStripMenuItem"
        resources.ApplyResources(Me.สถานทฝกอบรมToolStripMenuItem, "สถานทฝกอบรมToolStripMenuItem")
        '
        'หนวยงานทอบรมToolStripMenuItem
        '
        Me.หนวยงานทอบรมToolStripMenuItem.Image = My.Resources.Resources.document
        Me.หนวยงานทอบรมToolStripMenuItem.Name = "หนวยงานทอบรมToolStripMenuItem"
        resources.ApplyResources(Me.หนวยงานทอบรมToolStripMenuItem, "หนวยงานทอบรมToolStripMenuItem")
        '
        'วทยากรToolStripMenuItem
        '
        Me.วทยากรToolStripMenuItem.Image = My.Resources.Resources.document
        Me.วทยากรToolStripMenuItem.Name = "วทยากรToolStripMenuItem"
        resources.ApplyResources(Me.วทยากรToolStripMenuItem, "วทยากรToolStripMenuItem")
        '
        'ประเภทการฝกอบรมToolStripMenuItem
        '
        Me.ประเภทการฝกอบรมToolStripMenuItem.Image = My.Resources.Resources.document
        Me.ประเภทการฝกอบรมToolStripMenuItem.Name = "ประเภทการฝกอบรมToolStripMenuItem"
        resources.ApplyResources(Me.ประเภทการฝกอบรมToolStripMenuItem, "ประเภทการฝกอบรมToolStripMenuItem")
        '
        'TypeOfTrainingToolStripMenuItem
        '
        Me.TypeOfTrainingToolStripMenuItem.Image = My.Resources.Resources.document
        Me.TypeOfTrainingToolStripMenuItem.Name = "TypeOfTrainingToolStripMenuItem"
        resources.ApplyResources(Me.TypeOfTrainingToolStripMenuItem, "TypeOfTrainingToolStripMenuItem")
        '
        'หมวดToolStripMenuItem
        '
        Me.หมวดToolStripMenuItem.Image = My.Resources.Resources.document
        Me.หมวดToolStripMenuItem.Name = "หมวดToolStripMenuItem"
        resources.ApplyResources(Me.หมวดToolStripMenuItem, "หมวดToolStripMenuItem")
        '
        'หวขอToolStripMenuItem
        '
        Me.หวขอToolStripMenuItem.Image = My.Resources.Resources.document
        Me.หวขอToolStripMenuItem.Name = "หวขอToolStripMenuItem"
        resources.ApplyResources(Me.หวขอToolStripMenuItem, "หวขอToolStripMenuItem")
        '
        'หลกสตรToolStripMenuItem
        '
        Me.หลกสตรToolStripMenuItem.Image = My.Resources.Resources.document
        Me.หลกสตรToolStripMenuItem.Name = "หลกสตรToolStripMenuItem"
        resources.ApplyResources(Me.หลกสตรToolStripMenuItem, "หลกสตรToolStripMenuItem")
        '
        'เครองมอToolStripMenuItem
        '
        Me.เครองมอToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.สงออกEXCELToolStripMenuItem, Me.จดหลกสตรฝกอบรมสำหรบตำแหนงเพอชวยในการจดคนลงหลกสตรToolStripMenuItem, Me.แสกนนวเขารวมการอบรมToolStripMenuItem, Me.เพมลายนวมอพนกงานToolStripMenuItem, Me.โอนขToolStripMenuItem, Me.การยายหลกสตรเขาหมวดหวขอทตองการToolStripMenuItem})
        Me.เครองมอToolStripMenuItem.Image = My.Resources.Resources.cups
        Me.เครองมอToolStripMenuItem.Name = "เครองมอToolStripMenuItem"
        resources.ApplyResources(Me.เครองมอToolStripMenuItem, "เครองมอToolStripMenuItem")
        '
        'สงออกEXCELToolStripMenuItem
        '
        Me.สงออกEXCELToolStripMenuItem.Image = My.Resources.Resources.Microsoft_20Excel
        Me.สงออกEXCELToolStripMenuItem.Name = "สงออกEXCELToolStripMenuItem"
        resources.ApplyResources(Me.สงออกEXCELToolStripMenuItem, "สงออกEXCELToolStripMenuItem")
        '
        'จดหลกสตรฝกอบรมสำหรบตำแหนงเพอชวยในการจดคนลงหลกสตรToolStripMenuItem
        '
        Me.จดหลกสตรฝกอบรมสำหรบตำแหนงเพอชวยในการจดคนลงหลกสตรToolStripMenuItem.Image = My.Resources.Resources.Marker
        Me.จดหลกสตรฝกอบรมสำหรบตำแหนงเพอชวยในการจดคนลงหลกสตรToolStripMenuItem.Name = "จดหลกสตรฝกอบรมสำหรบตำแหนงเพอชวยในการจดคนลงหลกสตรToolStripMenuItem"
        resources.ApplyResources(Me.จดหลกสตรฝกอบรมสำหรบตำแหนงเพอชวยในการจดคนลงหลกสตรToolStripMenuItem, "จดหลกสตรฝกอบรมสำหรบตำแหนงเพอชวยในการจดคนลงหลกสตรToolStripMenuItem")
        '
        'แสกนนวเขารวมการอบรมToolStripMenuItem
        '
        Me.แสกนนวเขารวมการอบรมToolStripMenuItem.Image = My.Resources.Resources.poke
        Me.แสกนนวเขารวมการอบรมToolStripMenuItem.Name = "แสกนนวเขารวมการอบรมToolStripMenuItem"
        resources.ApplyResources(Me.แสกนนวเขารวมการอบรมToolStripMenuItem, "แสกนนวเขารวมการอบรมToolStripMenuItem")
        '
        'เพมลายนวมอพนกงานToolStripMenuItem
        '
        resources.ApplyResources(Me.เพมลายนวมอพนกงานToolStripMenuItem, "เพมลายนวมอพนกงานToolStripMenuItem")
        Me.เพมลายนวมอพนกงานToolStripMenuItem.Image = My.Resources.Resources.fingerprint_recognition
        Me.เพมลายนวมอพนกงานToolStripMenuItem.Name = "เพมลายนวมอพนกงานToolStripMenuItem"
        '
        'โอนขToolStripMenuItem
        '
        Me.โอนขToolStripMenuItem.Name = "โอนขToolStripMenuItem"
        resources.ApplyResources(Me.โอนขToolStripMenuItem, "โอนขToolStripMenuItem")
        '
        'การยายหลกสตรเขาหมวดหวขอทตองการToolStripMenuItem
        '
        Me.การยายหลกสตรเขาหมวดหวขอทตองการToolStripMenuItem.Name = "การยายหลกสตรเขาหมวดหวขอทตองการToolStripMenuItem"
        resources.ApplyResources(Me.การยายหลกสตรเขาหมวดหวขอทตองการToolStripMenuItem, "การยายหลกสตรเขาหมวดหวขอทตองการToolStripMenuItem")
        '
        'กราฟGraphToolStripMenuItem
        '
        Me.กราฟGraphToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.งบประมาณการจดอบรมToolStripMenuItem, Me.วเคราะหขอมลรายบคคลToolStripMenuItem, Me.ขอมลการอบรมชวงเวลาเดอนปToolStripMenuItem})
        Me.กราฟGraphToolStripMenuItem.Image = My.Resources.Resources.bar_chart
        Me.กราฟGraphToolStripMenuItem.Name = "กราฟGraphToolStripMenuItem"
        resources.ApplyResources(Me.กราฟGraphToolStripMenuItem, "กราฟGraphToolStripMenuItem")
        '
        'งบประมาณการจดอบรมToolStripMenuItem
        '
        Me.งบประมาณการจดอบรมToolStripMenuItem.Image = My.Resources.Resources.bar_chart
        Me.งบประมาณการจดอบรมToolStripMenuItem.Name = "งบประมาณการจดอบรมToolStripMenuItem"
        resources.ApplyResources(Me.งบประมาณการจดอบรมToolStripMenuItem, "งบประมาณการจดอบรมToolStripMenuItem")
        '
        'วเคราะหขอมลรายบคคลToolStripMenuItem
        '
        Me.วเคราะหขอมลรายบคคลToolStripMenuItem.Image = My.Resources.Resources.bar_chart
        Me.วเคราะหขอมลรายบคคลToolStripMenuItem.Name = "วเคราะหขอมลรายบคคลToolStripMenuItem"
        resources.ApplyResources(Me.วเคราะหขอมลรายบคคลToolStripMenuItem, "วเคราะหขอมลรายบคคลToolStripMenuItem")
        '
        'ขอมลการอบรมชวงเวลาเดอนปToolStripMenuItem
        '
        Me.ขอมลการอบรมชวงเวลาเดอนปToolStripMenuItem.Image = My.Resources.Resources.bar_chart
        Me.ขอมลการอบรมชวงเวลาเดอนปToolStripMenuItem.Name = "ขอมลการอบรมชวงเวลาเดอนปToolStripMenuItem"
        resources.ApplyResources(Me.ขอมลการอบรมชวงเวลาเดอนปToolStripMenuItem, "ขอมลการอบรมชวงเวลาเดอนปToolStripMenuItem")
        '
        'การตงคาToolStripMenuItem
        '
        Me.การตงคาToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ตงคาระบบToolStripMenuItem, Me.ตงคากำหนดใหมการใชWebTrainingToolStripMenuItem, Me.ImportExcelไฟลเขาระบบเทรนนงToolStripMenuItem, Me.บนทกตำแหนงจดเกบเอกสารToolStripMenuItem, Me.เกยวกบโปรแกรมToolStripMenuItem})
        Me.การตงคาToolStripMenuItem.Image = My.Resources.Resources.Setting
        Me.การตงคาToolStripMenuItem.Name = "การตงคาToolStripMenuItem"
        resources.ApplyResources(Me.การตงคาToolStripMenuItem, "การตงคาToolStripMenuItem")
        '
        'ตงคาระบบToolStripMenuItem
        '
        Me.ตงคาระบบToolStripMenuItem.Image = My.Resources.Resources.Settings
        Me.ตงคาระบบToolStripMenuItem.Name = "ตงคาระบบToolStripMenuItem"
        resources.ApplyResources(Me.ตงคาระบบToolStripMenuItem, "ตงคาระบบToolStripMenuItem")
        '
        'ตงคากำหนดใหมการใชWebTrainingToolStripMenuItem
        '
        Me.ตงคากำหนดใหมการใชWebTrainingToolStripMenuItem.Image = My.Resources.Resources.www
        Me.ตงคากำหนดใหมการใชWebTrainingToolStripMenuItem.Name = "ตงคากำหนดใหมการใชWebTrainingToolStripMenuItem"
        resources.ApplyResources(Me.ตงคากำหนดใหมการใชWebTrainingToolStripMenuItem, "ตงคากำหนดใหมการใชWebTrainingToolStripMenuItem")
        '
        'ImportExcelไฟลเขาระบบเทรนนงToolStripMenuItem
        '
        Me.ImportExcelไฟลเขาระบบเทรนนงToolStripMenuItem.Image = My.Resources.Resources.stock_mail_import
        Me.ImportExcelไฟลเขาระบบเทรนนงToolStripMenuItem.Name = "ImportExcelไฟลเขาระบบเทรนนงToolStripMenuItem"
        resources.ApplyResources(Me.ImportExcelไฟลเขาระบบเทรนนงToolStripMenuItem, "ImportExcelไฟลเขาระบบเทรนนงToolStripMenuItem")
        '
        'บนทกตำแหนงจดเกบเอกสารToolStripMenuItem
        '
        Me.บนทกตำแหนงจดเกบเอกสารToolStripMenuItem.Image = My.Resources.Resources.document_save
        Me.บนทกตำแหนงจดเกบเอกสารToolStripMenuItem.Name = "บนทกตำแหนงจดเกบเอกสารToolStripMenuItem"
        resources.ApplyResources(Me.บนทกตำแหนงจดเกบเอกสารToolStripMenuItem, "บนทกตำแหนงจดเกบเอกสารToolStripMenuItem")
        '
        'เกยวกบโปรแกรมToolStripMenuItem
        '
        Me.เกยวกบโปรแกรมToolStripMenuItem.Image = My.Resources.Resources.about
        Me.เกยวกบโปรแกรมToolStripMenuItem.Name = "เกยวกบโปรแกรมToolStripMenuItem"
        resources.ApplyResources(Me.เกยวกบโปรแกรมToolStripMenuItem, "เกยวกบโปรแกรมToolStripMenuItem")
        '
        'SdfsdfToolStripMenuItem
        '
        Me.SdfsdfToolStripMenuItem.Name = "SdfsdfToolStripMenuItem"
        resources.ApplyResources(Me.SdfsdfToolStripMenuItem, "SdfsdfToolStripMenuItem")
        '
        'SdfsdafsdafToolStripMenuItem
        '
        Me.SdfsdafsdafToolStripMenuItem.Name = "SdfsdafsdafToolStripMenuItem"
        resources.ApplyResources(Me.SdfsdafsdafToolStripMenuItem, "SdfsdafsdafToolStripMenuItem")
        '
        'SdafsadfToolStripMenuItem
        '
        Me.SdafsadfToolStripMenuItem.Name = "SdafsadfToolStripMenuItem"
        resources.ApplyResources(Me.SdafsadfToolStripMenuItem, "SdafsadfToolStripMenuItem")
        '
        'ZxcvzcToolStripMenuItem
        '
        Me.ZxcvzcToolStripMenuItem.Name = "ZxcvzcToolStripMenuItem"
        resources.ApplyResources(Me.ZxcvzcToolStripMenuItem, "ZxcvzcToolStripMenuItem")
        '
        'ZxxzcToolStripMenuItem
        '
        Me.ZxxzcToolStripMenuItem.Name = "ZxxzcToolStripMenuItem"
        resources.ApplyResources(Me.ZxxzcToolStripMenuItem, "ZxxzcToolStripMenuItem")
        '
        'XcToolStripMenuItem
        '
        Me.XcToolStripMenuItem.Name = "XcToolStripMenuItem"
        resources.ApplyResources(Me.XcToolStripMenuItem, "XcToolStripMenuItem")
        '
        'SdfasdfToolStripMenuItem
        '
        Me.SdfasdfToolStripMenuItem.Name = "SdfasdfToolStripMenuItem"
        resources.ApplyResources(Me.SdfasdfToolStripMenuItem, "SdfasdfToolStripMenuItem")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'CzxcToolStripMenuItem
        '
        Me.CzxcToolStripMenuItem.Name = "CzxcToolStripMenuItem"
        resources.ApplyResources(Me.CzxcToolStripMenuItem, "CzxcToolStripMenuItem")
        '
        'CvcvToolStripMenuItem
        '
        Me.CvcvToolStripMenuItem.Name = "CvcvToolStripMenuItem"
        resources.ApplyResources(Me.CvcvToolStripMenuItem, "CvcvToolStripMenuItem")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'CvcvToolStripMenuItem1
        '
        Me.CvcvToolStripMenuItem1.Name = "CvcvToolStripMenuItem1"
        resources.ApplyResources(Me.CvcvToolStripMenuItem1, "CvcvToolStripMenuItem1")
        '
        'CvcvToolStripMenuItem2
        '
        Me.CvcvToolStripMenuItem2.Name = "CvcvToolStripMenuItem2"
        resources.ApplyResources(Me.CvcvToolStripMenuItem2, "CvcvToolStripMenuItem2")
        '
        'NbnToolStripMenuItem
        '
        Me.NbnToolStripMenuItem.Name = "NbnToolStripMenuItem"
        resources.ApplyResources(Me.NbnToolStripMenuItem, "NbnToolStripMenuItem")
        '
        'รายงานวางแผนการอบรมToolStripMenuItem
        '
        Me.รายงานวางแผนการอบรมToolStripMenuItem.Name = "รายงานวางแผนการอบรมToolStripMenuItem"
        resources.ApplyResources(Me.รายงานวางแผนการอบรมToolStripMenuItem, "รายงานวางแผนการอบรมToolStripMenuItem")
        '
        'รายบคคลToolStripMenuItem
        '
        Me.รายบคคลToolStripMenuItem.Name = "รายบคคลToolStripMenuItem"
        resources.ApplyResources(Me.รายบคคลToolStripMenuItem, "รายบคคลToolStripMenuItem")
        '
        'ปเดอนหวขอการอบรมToolStripMenuItem
        '
        Me.ปเดอนหวขอการอบรมToolStripMenuItem.Name = "ปเดอนหวขอการอบรมToolStripMenuItem"
        resources.ApplyResources(Me.ปเดอนหวขอการอบรมToolStripMenuItem, "ปเดอนหวขอการอบรมToolStripMenuItem")
        '
        'รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem
        '
        Me.รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem.Name = "รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem"
        resources.ApplyResources(Me.รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem, "รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem1
        '
        Me.รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem1.Name = "รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem1"
        resources.ApplyResources(Me.รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem1, "รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem1")
        '
        'เตอนผเขาอบรมของแตละเดอนToolStripMenuItem
        '
        Me.เตอนผเขาอบรมของแตละเดอนToolStripMenuItem.Name = "เตอนผเขาอบรมของแตละเดอนToolStripMenuItem"
        resources.ApplyResources(Me.เตอนผเขาอบรมของแตละเดอนToolStripMenuItem, "เตอนผเขาอบรมของแตละเดอนToolStripMenuItem")
        '
        'ตรวจสอบพนกงานทอยในแผนยงไมไดเขาอบรมในหวขอหลกสตรตามทมรายชอในการอบรมไมเขาอบรมToolStripMenuItem
        '
        Me.ตรวจสอบพนกงานทอยในแผนยงไมไดเขาอบรมในหวขอหลกสตรตามทมรายชอในการอบรมไมเขาอบรมToolStripMenuItem.Name = "ตรวจสอบพนกงานทอยในแผนยงไมไดเขาอบรมในหวขอหลกสตรตามทมรายชอในการอบรมไมเขาอบรมToolStripMenuItem"
        resources.ApplyResources(Me.ตรวจสอบพนกงานทอยในแผนยงไมไดเขาอบรมในหวขอหลกสตรตามทมรายชอในการอบรมไมเขาอบรมToolStripMenuItem, "ตรวจสอบพนกงานทอยในแผนยงไมไดเขาอบรมในหวขอหลกสตรตามทมรายชอในการอบรมไมเขาอบรมToolStripMenuItem")
        '
        'รายงานผทยงไมไดเขาอบรมตามตารางมชอเขารวมอบรมแตไมมาToolStripMenuItem
        '
        Me.รายงานผทยงไมไดเขาอบรมตามตารางมชอเขารวมอบรมแตไมมาToolStripMenuItem.Name = "รายงานผทยงไมไดเขาอบรมตามตารางมชอเขารวมอบรมแตไมมาToolStripMenuItem"
        resources.ApplyResources(Me.รายงานผทยงไมไดเขาอบรมตามตารางมชอเขารวมอบรมแตไมมาToolStripMenuItem, "รายงานผทยงไมไดเขาอบรมตามตารางมชอเขารวมอบรมแตไมมาToolStripMenuItem")
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'รายงานหลกสตรการอบรมประจำปเดอนToolStripMenuItem
        '
        Me.รายงานหลกสตรการอบรมประจำปเดอนToolStripMenuItem.Name = "รายงานหลกสตรการอบรมประจำปเดอนToolStripMenuItem"
        resources.ApplyResources(Me.รายงานหลกสตรการอบรมประจำปเดอนToolStripMenuItem, "รายงานหลกสตรการอบรมประจำปเดอนToolStripMenuItem")
        '
        'รายงานประวตการเขาอบรมของพนกงานToolStripMenuItem
        '
        Me.รายงานประวตการเขาอบรมของพนกงานToolStripMenuItem.Name = "รายงานประวตการเขาอบรมของพนกงานToolStripMenuItem"
        resources.ApplyResources(Me.รายงานประวตการเขาอบรมของพนกงานToolStripMenuItem, "รายงานประวตการเขาอบรมของพนกงานToolStripMenuItem")
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        '
        'รายงานพระราชบญญตสงเสรมการพฒนาฝมอแรงงานToolStripMenuItem
        '
        Me.รายงานพระราชบญญตสงเสรมการพฒนาฝมอแรงงานToolStripMenuItem.Name = "รายงานพระราชบญญตสงเสรมการพฒนาฝมอแรงงานToolStripMenuItem"
        resources.ApplyResources(Me.รายงานพระราชบญญตสงเสรมการพฒนาฝมอแรงงานToolStripMenuItem, "รายงานพระราชบญญตสงเสรมการพฒนาฝมอแรงงานToolStripMenuItem")
        '
        'สท21เอกสารแนบแบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2ToolStripMenuItem
        '
        Me.สท21เอกสารแนบแบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2ToolStripMenuItem.Name = "สท21เอกสารแนบแบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2ToolStripMenuItem"
        resources.ApplyResources(Me.สท21เอกสารแนบแบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2ToolStripMenuItem, "สท21เอกสารแนบแบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2ToolStripMenuItem")
        '
        'แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem
        '
        Me.แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem.Name = "แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem"
        resources.ApplyResources(Me.แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem, "แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem")
        '
        'แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem1
        '
        Me.แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem1.Name = "แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem1"
        resources.ApplyResources(Me.แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem1, "แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem1")
        '
        'รายงานผลการสอบในหลกสตรToolStripMenuItem
        '
        Me.รายงานผลการสอบในหลกสตรToolStripMenuItem.Name = "รายงานผลการสอบในหลกสตรToolStripMenuItem"
        resources.ApplyResources(Me.รายงานผลการสอบในหลกสตรToolStripMenuItem, "รายงานผลการสอบในหลกสตรToolStripMenuItem")
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        '
        'รายงานงบประมาณToolStripMenuItem
        '
        Me.รายงานงบประมาณToolStripMenuItem.Name = "รายงานงบประมาณToolStripMenuItem"
        resources.ApplyResources(Me.รายงานงบประมาณToolStripMenuItem, "รายงานงบประมาณToolStripMenuItem")
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        resources.ApplyResources(Me.ToolStripSeparator7, "ToolStripSeparator7")
        '
        'รายงานแนวทางการอบรมToolStripMenuItem
        '
        Me.รายงานแนวทางการอบรมToolStripMenuItem.Name = "รายงานแนวทางการอบรมToolStripMenuItem"
        resources.ApplyResources(Me.รายงานแนวทางการอบรมToolStripMenuItem, "รายงานแนวทางการอบรมToolStripMenuItem")
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        resources.ApplyResources(Me.ToolStripSeparator8, "ToolStripSeparator8")
        '
        'รายงานสวนเพมเตมพเศษToolStripMenuItem
        '
        Me.รายงานสวนเพมเตมพเศษToolStripMenuItem.Name = "รายงานสวนเพมเตมพเศษToolStripMenuItem"
        resources.ApplyResources(Me.รายงานสวนเพมเตมพเศษToolStripMenuItem, "รายงานสวนเพมเตมพเศษToolStripMenuItem")
        '
        'รายงานการประเมนวทยากรToolStripMenuItem
        '
        Me.รายงานการประเมนวทยากรToolStripMenuItem.Name = "รายงานการประเมนวทยากรToolStripMenuItem"
        resources.ApplyResources(Me.รายงานการประเมนวทยากรToolStripMenuItem, "รายงานการประเมนวทยากรToolStripMenuItem")
        '
        'รายงานวทยากรและหลกสตรToolStripMenuItem
        '
        Me.รายงานวทยากรและหลกสตรToolStripMenuItem.Name = "รายงานวทยากรและหลกสตรToolStripMenuItem"
        resources.ApplyResources(Me.รายงานวทยากรและหลกสตรToolStripMenuItem, "รายงานวทยากรและหลกสตรToolStripMenuItem")
        '
        'รายงานเอกสารการเสนอหลกสตรการอบรมผานเวปToolStripMenuItem
        '
        Me.รายงานเอกสารการเสนอหลกสตรการอบรมผานเวปToolStripMenuItem.Name = "รายงานเอกสารการเสนอหลกสตรการอบรมผานเวปToolStripMenuItem"
        resources.ApplyResources(Me.รายงานเอกสารการเสนอหลกสตรการอบรมผานเวปToolStripMenuItem, "รายงานเอกสารการเสนอหลกสตรการอบรมผานเวปToolStripMenuItem")
        '
        'รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem
        '
        Me.รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem.Name = "รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem"
        resources.ApplyResources(Me.รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem, "รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem")
        '
        'รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem1
        '
        Me.รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem1.Name = "รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem1"
        resources.ApplyResources(Me.รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem1, "รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem1")
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        resources.ApplyResources(Me.ToolStripSeparator9, "ToolStripSeparator9")
        '
        'รายงานการตงคาToolStripMenuItem
        '
        Me.รายงานการตงคาToolStripMenuItem.Name = "รายงานการตงคาToolStripMenuItem"
        resources.ApplyResources(Me.รายงานการตงคาToolStripMenuItem, "รายงานการตงคาToolStripMenuItem")
        '
        'รายงานหลกสตรการอบรมประจำปToolStripMenuItem
        '
        Me.รายงานหลกสตรการอบรมประจำปToolStripMenuItem.Name = "รายงานหลกสตรการอบรมประจำปToolStripMenuItem"
        resources.ApplyResources(Me.รายงานหลกสตรการอบรมประจำปToolStripMenuItem, "รายงานหลกสตรการอบรมประจำปToolStripMenuItem")
        '
        'รายงานรายชอพนกงานในหลกสตรการอบรมประจำปแบบตารางToolStripMenuItem
        '
        Me.รายงานรายชอพนกงานในหลกสตรการอบรมประจำปแบบตารางToolStripMenuItem.Name = "รายงานรายชอพนกงานในหลกสตรการอบรมประจำปแบบตารางToolStripMenuItem"
        resources.ApplyResources(Me.รายงานรายชอพนกงานในหลกสตรการอบรมประจำปแบบตารางToolStripMenuItem, "รายงานรายชอพนกงานในหลกสตรการอบรมประจำปแบบตารางToolStripMenuItem")
        '
        'แบบตรวจสอบทงหมดของพนกงานและผลการอบรมToolStripMenuItem
        '
        Me.แบบตรวจสอบทงหมดของพนกงานและผลการอบรมToolStripMenuItem.Name = "แบบตรวจสอบทงหมดของพนกงานและผลการอบรมToolStripMenuItem"
        resources.ApplyResources(Me.แบบตรวจสอบทงหมดของพนกงานและผลการอบรมToolStripMenuItem, "แบบตรวจสอบทงหมดของพนกงานและผลการอบรมToolStripMenuItem")
        '
        'รายงานหลกสตรการอบรมแบบสรปจำนวนพนกงานToolStripMenuItem
        '
        Me.รายงานหลกสตรการอบรมแบบสรปจำนวนพนกงานToolStripMenuItem.Name = "รายงานหลกสตรการอบรมแบบสรปจำนวนพนกงานToolStripMenuItem"
        resources.ApplyResources(Me.รายงานหลกสตรการอบรมแบบสรปจำนวนพนกงานToolStripMenuItem, "รายงานหลกสตรการอบรมแบบสรปจำนวนพนกงานToolStripMenuItem")
        '
        'รายงานรายชอพนกงานในหลกสตรการอบรมประจำปToolStripMenuItem
        '
        Me.รายงานรายชอพนกงานในหลกสตรการอบรมประจำปToolStripMenuItem.Name = "รายงานรายชอพนกงานในหลกสตรการอบรมประจำปToolStripMenuItem"
        resources.ApplyResources(Me.รายงานรายชอพนกงานในหลกสตรการอบรมประจำปToolStripMenuItem, "รายงานรายชอพนกงานในหลกสตรการอบรมประจำปToolStripMenuItem")
        '
        'รายงานประวตการฝกอบรมรายคนทมการประเมนแลวToolStripMenuItem
        '
        Me.รายงานประวตการฝกอบรมรายคนทมการประเมนแลวToolStripMenuItem.Name = "รายงานประวตการฝกอบรมรายคนทมการประเมนแลวToolStripMenuItem"
        resources.ApplyResources(Me.รายงานประวตการฝกอบรมรายคนทมการประเมนแลวToolStripMenuItem, "รายงานประวตการฝกอบรมรายคนทมการประเมนแลวToolStripMenuItem")
        '
        'รายงานประวตการฝกอบรมรายคนทยงไมมการประเมนToolStripMenuItem
        '
        Me.รายงานประวตการฝกอบรมรายคนทยงไมมการประเมนToolStripMenuItem.Name = "รายงานประวตการฝกอบรมรายคนทยงไมมการประเมนToolStripMenuItem"
        resources.ApplyResources(Me.รายงานประวตการฝกอบรมรายคนทยงไมมการประเมนToolStripMenuItem, "รายงานประวตการฝกอบรมรายคนทยงไมมการประเมนToolStripMenuItem")
        '
        'รายงานคาใชจายจรงของหลกสตรการอบรมToolStripMenuItem
        '
        Me.รายงานคาใชจายจรงของหลกสตรการอบรมToolStripMenuItem.Name = "รายงานคาใชจายจรงของหลกสตรการอบรมToolStripMenuItem"
        resources.ApplyResources(Me.รายงานคาใชจายจรงของหลกสตรการอบรมToolStripMenuItem, "รายงานคาใชจายจรงของหลกสตรการอบรมToolStripMenuItem")
        '
        'TraingCourseEachMonthToolStripMenuItem
        '
        Me.TraingCourseEachMonthToolStripMenuItem.Name = "TraingCourseEachMonthToolStripMenuItem"
        resources.ApplyResources(Me.TraingCourseEachMonthToolStripMenuItem, "TraingCourseEachMonthToolStripMenuItem")
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'FrmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Controls.Add(Me.CalendarCombo1)
        Me.Controls.Add(Me.MA)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cry1)
        Me.Controls.Add(Me.leftSandBarDock)
        Me.Controls.Add(Me.rightSandBarDock)
        Me.Controls.Add(Me.bottomSandBarDock)
        Me.Controls.Add(Me.topSandBarDock)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Menu = Me.MainMenu1
        Me.Name = "FrmMain"
        CType(Me.cry1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
