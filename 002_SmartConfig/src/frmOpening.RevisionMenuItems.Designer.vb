Partial Class frmOpening
    Inherits System.Windows.Forms.Form

    Friend WithEvents GC1203R10ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1203R20ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1211R1R4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1211R40ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1211R50ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1212ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1212R1R2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1212R20ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2111R10ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2111R20ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2111R30ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2112R10ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2112R30ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2100R10ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2100R20ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2100R30ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2200R10ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2200R20ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2300R10ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2300R20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2399R10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2400R10ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2400R20ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2500R10ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2500R20ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2599R10ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2599R20ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2600R10ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2600R20ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2699R10ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC2699R20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC701R10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EG1298R10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1213ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GC1212R1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EG1291ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EG1291R10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
