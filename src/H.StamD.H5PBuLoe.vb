' Designer part of a Windows Forms form that declares one menu strip and two menu items, all
' WithEvents so Handles clauses can bind their events.
Partial Friend Class H5PBuLoe
    Inherits System.Windows.Forms.Form

#Region "Windows-Designer"

    Public WithEvents MnuBuLoeLoe As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuBuLoeEnde As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
#End Region

End Class
