<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class MainMDI
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these menu fields are declared WithEvents, methods of this class can attach to their
    ''' events with Handles clauses. Assigning a new item to one of these fields detaches those
    ''' handlers from the old item and attaches them to the new one.
    ''' </summary>
    Friend WithEvents FrmCarsData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator63 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FrmReportCars As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these menu items directly, for
    ''' example to enable, disable or hide them, without going through this form's methods.
    ''' </summary>
    Friend WithEvents FrmSupport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrmRecoreduser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrmCurrentUsers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FrmArchCurrent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReportDetailAtt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportSumAtta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrmAttandeOnly As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FrmSalaryDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator54 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FrmSalaryTotal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator59 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FrmSettelmentDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator61 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FrmSettelmentTotal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator62 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FrmChartMovement As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator65 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SettingSms As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator64 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SendSMS As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' PList and Panel2 are plain Panel containers. Any controls placed in them are laid out and
    ''' shown or hidden together with their panel.
    ''' </summary>
    Friend WithEvents PList As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Each status label is a separate control. Pairs such as TsBranchName and TsBranchNameR do not
    ''' update each other, so writing one leaves the other unchanged.
    ''' </summary>
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents TsBranchName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TsBranchNameR As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TsUserName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TsUserNameR As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' TsDateM and TsDateH are separate labels, so each keeps only the text last written to it.
    ''' </summary>
    Friend WithEvents TsDateM As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TsDateH As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' A ToolStripStatusLabel does not refresh itself, so TSTime shows a new value only when code
    ''' assigns its Text.
    ''' </summary>
    Friend WithEvents TSTime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TsMsg As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSAramForms As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' ToolStripStatusLabel1 and ToolStripStatusLabel2 keep default names. Because they are Friend
    ''' fields, code elsewhere in the assembly may refer to them by these names, so renaming them
    ''' means updating every such reference.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel

End Class
