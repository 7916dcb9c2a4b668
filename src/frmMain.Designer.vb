Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Public WithEvents topPound As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents topTop As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents topSep3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents top1000 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents hlpSEWebsite As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents hlpASWebsite As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents hlpSep As System.Windows.Forms.ToolStripSeparator
    Public WithEvents hlpHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents hlpChangelog As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents hlpSep4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents hlpAbout As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents cmdExit As System.Windows.Forms.Button
    Public WithEvents cmdWoW As System.Windows.Forms.Button
    Public WithEvents cmdDelete As System.Windows.Forms.Button
    Public WithEvents cmdSet As System.Windows.Forms.Button
    Public WithEvents cmdAdd As System.Windows.Forms.Button
End Class
