Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ตงคาระบบToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ตงคากำหนดใหมการใชWebTrainingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportExcelไฟลเขาระบบเทรนนงToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents บนทกตำแหนงจดเกบเอกสารToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents เกยวกบโปรแกรมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents กราฟGraphToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents งบประมาณการจดอบรมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents วเคราะหขอมลรายบคคลToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ขอมลการอบรมชวงเวลาเดอนปToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents รายงานรายชอพนกงานในหลกสตรอบรมจำแนกพนกงานทไมเขาอบรมToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TraingCourseEachMonthENGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents แบบ3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents แบบ4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents แบบแสดงประวตการยายตำแหนงมรปพนกงานเกรดผลToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TraingCourseEachMonthOrganizationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents แบบรายงานPersonalTrainingRecordcToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndividualTrainingRecordOrganizationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents โอนขToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents การยายหลกสตรเขาหมวดหวขอทตองการToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CalendarCombo1 As System.Windows.Forms.DateTimePicker
End Class
