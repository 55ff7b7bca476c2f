Partial Class frmOpening
    Inherits System.Windows.Forms.Form

    Friend WithEvents EG1298R20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1213R20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1211R60ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2111R40ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2112R40ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1212R30ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1212R40ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1203R30ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1204ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1204R10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC611ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC611R20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1111ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1111R10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2599R30ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1031R60ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1112ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1112R10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2111R50ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2112R50ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1211R70ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1212R50ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1213R30ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1111R20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1200R60ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC500R30ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1100R60ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1XXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC120ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC120R10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2100R40ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2100R50ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2200R30ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2200R40ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1211R80ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2113ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2113R10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2112R400ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC4XSeriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC4XXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
