Partial Class Form1
    Inherits System.Windows.Forms.Form

    Public WithEvents MenuHelpVer As System.Windows.Forms.MenuItem
    Public WithEvents MenuHelp As System.Windows.Forms.MenuItem
    Public WithEvents Full As System.Windows.Forms.MenuItem
    Public WithEvents ZoomUp As System.Windows.Forms.MenuItem
    Public WithEvents Normal As System.Windows.Forms.MenuItem
    Public WithEvents Auto_Renamed As System.Windows.Forms.MenuItem
    Public WithEvents alldsp As System.Windows.Forms.MenuItem
    Public WithEvents MNEUDEF As System.Windows.Forms.MenuItem
    Public WithEvents MENUBLK As System.Windows.Forms.MenuItem
    Public WithEvents MENUWH As System.Windows.Forms.MenuItem
    Public WithEvents MENUBACK As System.Windows.Forms.MenuItem
    Public WithEvents iniwrt As System.Windows.Forms.MenuItem
    Public WithEvents iniwrtmenu As System.Windows.Forms.MenuItem
    Public WithEvents MENULGLIST As System.Windows.Forms.MenuItem
    Public WithEvents MENULOG As System.Windows.Forms.MenuItem

End Class
