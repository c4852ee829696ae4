' Declares the controls of the application's main Windows Forms window: a TD.SandBar manager with
' four toolbar containers, a MainMenu, an image list, a picture box, a label, and a MenuStrip
' holding many menu items and separators. Every control field is declared WithEvents, so any
' method in FrmMain can subscribe to that control's events with a Handles clause. The subscription
' follows whatever object is currently stored in the field. Because the class is Partial, all its
' parts share these fields. The last four fields hold per-form state and start at their default
' values.
Imports WindowsApplication1.Mydata
Imports WindowsApplication1.ConnectDB


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts as Nothing. Being Private, it is still visible to every partial part of FrmMain.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Paired with the four ToolBarContainer fields that follow, which are named for the left,
    ''' right, bottom and top edges of the form.
    ''' </summary>
    Friend WithEvents SandBarManager1 As TD.SandBar.SandBarManager
    Friend WithEvents leftSandBarDock As TD.SandBar.ToolBarContainer
    Friend WithEvents rightSandBarDock As TD.SandBar.ToolBarContainer
    Friend WithEvents bottomSandBarDock As TD.SandBar.ToolBarContainer
    Friend WithEvents topSandBarDock As TD.SandBar.ToolBarContainer
    ''' <summary>
    ''' MainMenu holds MenuItem objects, while ToolStripMenuItem can live only in a ToolStrip such
    ''' as MenuStrip1. Every item field below therefore belongs with MenuStrip1, not with this menu.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MA As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' A Handles clause binds to a WithEvents field by its name. Renaming any of these item fields
    ''' means renaming it in every Handles clause that names it, or the handler stops compiling.
    ''' </summary>
    Friend WithEvents SdfsdfToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SdfsdafsdafToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SdafsadfToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SdfasdfToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CvcvToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CvcvToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CvcvToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NbnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZxcvzcToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZxxzcToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XcToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CzxcToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานวางแผนการอบรมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A trailing 1 marks a separate menu item whose base name repeats an earlier field. VB
    ''' requires unique identifiers, so the suffix is what tells the two apart, and each has its own
    ''' events.
    ''' </summary>
    Friend WithEvents รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานผทยงไมไดเขาอบรมตามตารางมชอเขารวมอบรมแตไมมาToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานหลกสตรการอบรมประจำปเดอนToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานประวตการเขาอบรมของพนกงานToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานพระราชบญญตสงเสรมการพฒนาฝมอแรงงานToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents สท21เอกสารแนบแบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานผลการสอบในหลกสตรToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานงบประมาณToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานแนวทางการอบรมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานสวนเพมเตมพเศษToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานการประเมนวทยากรToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานวทยากรและหลกสตรToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานเอกสารการเสนอหลกสตรการอบรมผานเวปToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานการตงคาToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Separators carry no command and only split a menu visually. WithEvents on them matters only
    ''' if some method subscribes to their events.
    ''' </summary>
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents รายบคคลToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ปเดอนหวขอการอบรมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents เตอนผเขาอบรมของแตละเดอนToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ตรวจสอบพนกงานทอยในแผนยงไมไดเขาอบรมในหวขอหลกสตรตามทมรายชอในการอบรมไมเขาอบรมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานหลกสตรการอบรมประจำปToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานรายชอพนกงานในหลกสตรการอบรมประจำปแบบตารางToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents แบบตรวจสอบทงหมดของพนกงานและผลการอบรมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานหลกสตรการอบรมแบบสรปจำนวนพนกงานToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Class-level Dim fields are Private. These String fields hold Nothing until assigned, so any
    ''' code that reads them first must allow for Nothing.
    ''' </summary>
    Dim chkd As String
    Dim dsss As String
    Dim ffqq As String

    ''' <summary>
    ''' Holds False until assigned, since a class-level Boolean gets the default value.
    ''' </summary>
    Dim d1 As Boolean
End Class
