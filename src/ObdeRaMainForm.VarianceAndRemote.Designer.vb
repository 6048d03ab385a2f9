Partial Class ObdeRaMainForm
    Inherits Telerik.WinControls.UI.ShapedForm

    Friend WithEvents btnQtyUnder As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnQtyOver As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadMenu1 As Telerik.WinControls.UI.RadMenu
    Friend WithEvents rtxtComplistHidden As RichTextBox
    Friend WithEvents rtxtComplist As RichTextBox
    Friend WithEvents mnuViewVariance As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents docVar As Telerik.WinControls.UI.Docking.DocumentWindow
    Friend WithEvents grdVariance As Telerik.WinControls.UI.RadGridView
    Friend WithEvents btnDelete As Telerik.WinControls.UI.RadButton
    Friend WithEvents cbxBinDel As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadSplitContainer5 As Telerik.WinControls.UI.RadSplitContainer
    Friend WithEvents SplitPanel7 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents SplitPanel9 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents btnVarLoad As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnVarClear As Telerik.WinControls.UI.RadButton
    Friend WithEvents VARIANCEBindingSource As BindingSource
    Friend WithEvents VARIANCETableAdapter As DSObdeRaTableAdapters.VARIANCETableAdapter
    Friend WithEvents btnVarExport As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnGroup As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnExpand As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel17 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtCostTot As RichTextBox
    Friend WithEvents RadLabel13 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtUnitTot As RichTextBox
    Friend WithEvents VarianceReportViewer As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents btnDeleteFin As Telerik.WinControls.UI.RadButton
    Friend WithEvents cbxBinDelFin As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents btnRefreshFin As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadMenuSeparatorItem10 As Telerik.WinControls.UI.RadMenuSeparatorItem
    Friend WithEvents mnuFileUploadStock As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuFileDownloadStock As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents RadThemeManager1 As Telerik.WinControls.RadThemeManager
    Friend WithEvents lblShopGroup As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cbxShopGroup As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents btnDelAlien As Telerik.WinControls.UI.RadButton
    Friend WithEvents tswRemote As Telerik.WinControls.UI.RadToggleSwitch
    Friend WithEvents lblRemote As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblTrading As Telerik.WinControls.UI.RadLabel
    Friend WithEvents tswTrading As Telerik.WinControls.UI.RadToggleSwitch
    Friend WithEvents mnuEditThemesWindows8 As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents Windows8Theme1 As Telerik.WinControls.Themes.Windows8Theme
End Class
