Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents รายงานสรปจำนวนพนกงานทเขาอบรมในรอบปToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานพนกงานทไมไดเขาอบรมในหลกสตรในรอบปToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายบคคลToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานสรปการเขาอบรมของกลมท1ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานการตงคาToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ปเดอนหวขอการอบรมToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents เตอนผเขาอบรมของแตละเดอนToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ตรวจสอบพนกงานทอยในแผนยงไมไดเขาอบรมในหวขอหลกสตรตามทมรายชอในการอบรมไมเขาอบรมToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานหลกสตรการอบรมประจำปToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานรายชอพนกงานในหลกสตรการอบรมประจำปแบบตารางToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents แบบตรวจสอบทงหมดของพนกงานและผลการอบรมToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานหลกสตรการอบรมแบบสรปจำนวนพนกงานToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานรายชอพนกงานในหลกสตรการอบรมประจำปToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานประวตการฝกอบรมรายคนทมการประเมนแลวToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานประวตการฝกอบรมรายคนทยงไมมการประเมนToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานคาใชจายจรงของหลกสตรการอบรมToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TraingCourseEachMonthToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents แบบตรวจสอบทงหมดของพนกงานToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents แบบมหมายเลขบตรประชาชนและผลการอบรมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents สรปการฝกอบรมของพนกงานทงหมดToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents การเขาอบรมพนกงานเฉพาะทมการประเมนการอบรมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents แบบคะแนนToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents แบบแสดงประวตการยายตำแหนงมรปพนกงานToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents แบบรายงานPersonalTrainingRecordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents แบบรายงานPersonalTrainingRecord2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndividaulTrainingRecordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานหลกสตรการอบรมประจำปYearlyTotalToolStripMenuItem As ToolStripMenuItem
End Class
