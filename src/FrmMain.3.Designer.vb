Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ฝยฝป1คำรบรองเกยวกบหลกสตรและคาใชจายToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ฝยฝป21รายละเอยดเกยวกบหลกสตรและคาใชจายกรณจดเองToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ฝยฝป22รายละเอยดเกยวกบหลกสตรและคาใชจายกรณจดฝกทอนToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ฝยฝป3ใบลงทะเบยนการฝกอบรมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents งบประมาณฝายToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents งบประมาณแผนกToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents งบประมาณระดบพนกงานToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ตามกลมขอมลToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายบคคลToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ชดประเมนตองใชแลวเทานนToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents การประเมนเกรดอตโนมตToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents โจทยคำตอบทใชประเมนToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents พนกงานประเมนในWebToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents การเขารบการฝกอบรมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ผลการเสนอขออบรมผานเวปToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ตวแทนขออนมตToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ผลการดำเนนงานหลงการอบรมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents การขอยกเลกการฝกอบรมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents สถานทฝกอบรมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents หนวยงานทอบรมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents วทยากรToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ประเภทการฝกอบรมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TypeOfTrainingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents หมวดToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents หวขอToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents หลกสตรToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents เครองมอToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents สงออกEXCELToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents จดหลกสตรฝกอบรมสำหรบตำแหนงเพอชวยในการจดคนลงหลกสตรToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents แสกนนวเขารวมการอบรมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents เพมลายนวมอพนกงานToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents การตงคาToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
