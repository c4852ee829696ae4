Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents รายงานรายชอพนกงานในหลกสตรการอบรมประจำปToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานประวตการฝกอบรมรายคนทมการประเมนแลวToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานประวตการฝกอบรมรายคนทยงไมมการประเมนToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานคาใชจายจรงของหลกสตรการอบรมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TraingCourseEachMonthToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ขอมลการฝกอบรมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents กำหนดหวขอการฝกอบรมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents จดทำแผนการฝกอบรมประจำปเดอนToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents กำหนดตารางการฝกอบรมประจำปToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents บนทกพนกงานหลงเขารบการฝกอบรมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ประวตการฝกอบรมแยกตามพนกงานToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ตงงบประมาณการฝกอบรมประจำปToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ออกToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents แนวทางตามผใชกำหนดขนเองToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents แนวทางเดยวกบผผานทดลองงานแลวToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ใหระบบเพมพนกงานลงในแนวทางการฝกอบรมTrainingneedโดยอตโนมตToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานวางแผนการอบรมToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานตำแหนงทมตารางฝกอบรมToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานการเตอนการเขาอบรมของพนกงานในแตละเดอนToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานผทยงไมไดเขาอบรมตามตารางมชอเขารวมอบรมแตไมมาToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานหลกสตรการอบรมประจำปเดอนToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานประวตการเขาอบรมของพนกงานToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานพระราชบญญตสงเสรมการพฒนาฝมอแรงงานToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents สท21เอกสารแนบแบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents แบบประเมนเงนสมทบกองทนพฒนาฝมอแรงงานสท2และรายงานสท22ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานกำหนดใหพนกงานยนยนการเขาอบรมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานผลการสอบในหลกสตรToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานงบประมาณToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานแนวทางการอบรมToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานสวนเพมเตมพเศษToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานการประเมนวทยากรToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานวทยากรและหลกสตรToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานเอกสารการเสนอหลกสตรการอบรมผานเวปToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
End Class
