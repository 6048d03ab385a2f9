' Declares the fields and designer control references of a Telerik shaped main form. Private
' strings hold a theme, codes, a version, a database location and a trader. Public fields hold
' file dialogs, FTP settings, a shop directory and bin-edit values that other classes can read or
' set. WithEvents references point to menus, dock windows, a status strip, a shop-details grid and
' a typed dataset with its binding source and table adapter. Because the class is Partial, every
' other declaration of ObdeRaMainForm shares these fields. None has an initializer, so each starts
' as Nothing or zero until assigned.
Imports System.IO
Imports Telerik.WinControls.UI
Imports FirebirdSql.Data.FirebirdClient
Imports Microsoft.Win32
Imports System.Configuration
Imports System.ComponentModel
Imports System.Threading
Imports System.Management
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ObdeRaMainForm
    Inherits Telerik.WinControls.UI.ShapedForm

    ''' <summary>
    ''' A class-level Dim is Private, so strTheme, strSTCode, strVersion, dbLoc and dbTrader are
    ''' reachable only from code inside ObdeRaMainForm.
    ''' </summary>
    Dim strTheme As String
    ''' <summary>
    ''' Being Public, this path can be read or overwritten by any code holding the form, so it may
    ''' change between uses.
    ''' </summary>
    Public strShopDir As String

    Dim strSTCode As String
    Dim strVersion As String

    'Variables used in opening shop database.

    Dim dbLoc As String

    'Shop Details - Used to store the visibility status of the text boxes.

    'Variable to call the open dialog when required.
    Public OFD As OpenFileDialog

    'Variable to call the Save dialog when required.
    Public SFD As SaveFileDialog

    Dim dbTrader As String

    'Varables to store ftp data
    Public FtpUser As String
    ''' <summary>
    ''' These public strings start as Nothing, so code reading them before assignment gets Nothing
    ''' rather than an empty string.
    ''' </summary>
    Public FtpPassw As String
    Public FtpServer As String
    Public FileDir As String

    'Variables to edit shop detail bin qty's
    Public strEditBinQty, strEditBinCode As String
    ''' <summary>
    ''' The single As String clause types both strEditBinQty and strEditBinCode. intEditRow defaults
    ''' to 0, which is indistinguishable from an explicitly stored 0.
    ''' </summary>
    Public intEditRow As Integer

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls through Handles clauses. Assigning a new
    ''' object to the field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents RadTitleBar1 As Telerik.WinControls.UI.RadTitleBar
    Friend WithEvents RadStatusStrip1 As Telerik.WinControls.UI.RadStatusStrip
    Friend WithEvents mnuFile As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuFileLoadState As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuFileSaveState As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents RadMenuSeparatorItem1 As Telerik.WinControls.UI.RadMenuSeparatorItem
    Friend WithEvents mnuFileExit As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuEdit As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents prgStatus As Telerik.WinControls.UI.RadProgressBarElement
    Friend WithEvents mnuView As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents dockMain As Telerik.WinControls.UI.Docking.RadDock
    Friend WithEvents docPreCount As Telerik.WinControls.UI.Docking.DocumentWindow
    Friend WithEvents RadSplitContainer1 As Telerik.WinControls.UI.RadSplitContainer
    Friend WithEvents ToolTabStrip3 As Telerik.WinControls.UI.Docking.ToolTabStrip
    Friend WithEvents toolShopDetails As Telerik.WinControls.UI.Docking.ToolWindow
    Friend WithEvents ToolTabStrip2 As Telerik.WinControls.UI.Docking.ToolTabStrip
    Friend WithEvents toolSummary As Telerik.WinControls.UI.Docking.ToolWindow
    Friend WithEvents docconMain As Telerik.WinControls.UI.Docking.DocumentContainer
    Friend WithEvents DocumentTabStrip1 As Telerik.WinControls.UI.Docking.DocumentTabStrip
    Friend WithEvents docShopDetails As Telerik.WinControls.UI.Docking.DocumentWindow
    Friend WithEvents grdShopDetails As Telerik.WinControls.UI.RadGridView
    ''' <summary>
    ''' DSObdeRa is an in-memory typed dataset. Its tables keep whatever the adapter last loaded
    ''' plus unsaved edits.
    ''' </summary>
    Friend WithEvents DSObdeRa As ObdeRa.DSObdeRa
    ''' <summary>
    ''' A grid bound through a binding source shows edits in its DSObdeRa table at once. Those edits
    ''' reach the database only when the matching table adapter's Update is called.
    ''' </summary>
    Friend WithEvents SHOPDETAILSBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' This adapter is the link between the SHOPDETAILS table in DSObdeRa and the database behind
    ''' it.
    ''' </summary>
    Friend WithEvents SHOPDETAILSTableAdapter As ObdeRa.DSObdeRaTableAdapters.SHOPDETAILSTableAdapter
    Friend WithEvents CommandBarSeparator1 As Telerik.WinControls.UI.CommandBarSeparator
    Friend WithEvents lblStatusInfo As Telerik.WinControls.UI.RadLabelElement
    Friend WithEvents btnStatusDownload As Telerik.WinControls.UI.RadButtonElement
    Friend WithEvents CommandBarSeparator2 As Telerik.WinControls.UI.CommandBarSeparator
    Friend WithEvents RadLabelElement1 As Telerik.WinControls.UI.RadLabelElement
    Friend WithEvents lblShopDetails As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblStaffDetails As Telerik.WinControls.UI.RadLabel
    Friend WithEvents mnuViewPreCount As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuViewShopDetails As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents RadSplitContainer3 As Telerik.WinControls.UI.RadSplitContainer
    Friend WithEvents SplitPanel3 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents SplitPanel4 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSet As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblBinQty As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblZoneQty As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblShopName As Telerik.WinControls.UI.RadLabel
    ''' <summary>
    ''' txtBinQty and txtZoneQty are text boxes, so quantities arrive as strings and need parsing
    ''' before any numeric use.
    ''' </summary>
    Friend WithEvents txtBinQty As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtZoneQty As Telerik.WinControls.UI.RadTextBox
    ''' <summary>
    ''' The shop name is picked from a drop-down list rather than typed into a text box.
    ''' </summary>
    Friend WithEvents cbxShopName As Telerik.WinControls.UI.RadDropDownList
    ''' <summary>
    ''' Without WithEvents, no Handles clause can name this element, so any event wiring for it
    ''' needs AddHandler.
    ''' </summary>
    Friend RadMenuRootElement1 As Telerik.WinControls.UI.RadMenu.RadMenuRootElement

End Class
