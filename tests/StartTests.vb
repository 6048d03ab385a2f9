Imports Telerik.WinControls.UI.Docking

''' <summary>J1 to J3: the main window, its download panel and the View menu.</summary>
Public Class StartTests
    <TearDown>
    Public Sub CloseProgram()
        Ui.Close()
    End Sub

    <Test>
    Public Sub LoadMakesTheWorkingDatabaseAndFillsTheShopList()
        ' Starting creates the working database and keeps the zone panel hidden.
        Ui.Start()
        Assert.IsTrue(File.Exists(WorkingDatabase))
        Assert.AreEqual(DockState.Hidden, Main.DocZone.DockState)
        Assert.AreEqual("Cradle not connected.", Main.lblStatusPort.Text)
        ' The row is inserted before closing. After Show, the table reloaded from the database
        ' still has it.
        Main.SHOPDETAILSTableAdapter.Insert(1, "Rosebank", "/srv/obdera/shop", "", "", "1", 1, "")
        Ui.Close()
        Main.Show()
        Pump()
        Assert.AreEqual(1, Main.DSObdeRa.SHOPDETAILS.Rows.Count)
        ' The list is cleared, so only the click can fill it again from the table.
        Main.cbxShopName.Items.Clear()
        Ui.Click(Main.cbxShopName)
        Assert.AreEqual("Rosebank", Main.cbxShopName.Items(0).Text)
    End Sub

    <Test>
    Public Sub DownloadPanelShowsBesideTheMainWindowAndHides()
        Ui.Start()
        Main.ButtonOff()
        Dim x As Integer = Main.Location.X
        Ui.Click(Main.btnStatusDownload)
        Pump()
        Assert.IsTrue(Download.Visible)
        Assert.AreEqual("Waiting for scanner", Main.lblStatusInfo.Text)
        ' After the main window moves 10 pixels, the panel follows and sits one pixel past the
        ' main window's right edge.
        Main.Location = New Point(Main.Location.X + 10, Main.Location.Y)
        Pump()
        Assert.AreEqual(Main.Location.X + Main.Width + 1, Download.Location.X)
        Ui.Click(Main.btnStatusDownload)
        Pump()
        Assert.IsFalse(Download.Visible)
        Assert.AreEqual("Ready", Main.lblStatusInfo.Text)
    End Sub

    <Test>
    Public Sub ViewItemsHideAndShowTheirWindows()
        Ui.Start()
        ' Each View item toggles its window: the first click hides it, the second shows it again.
        Ui.Click(Main.mnuViewSOH)
        Assert.AreEqual(DockState.Hidden, Main.docSOH.DockState)
        Ui.Click(Main.mnuViewSOH)
        Assert.AreNotEqual(DockState.Hidden, Main.docSOH.DockState)
        Ui.Click(Main.mnuViewSummary)
        Assert.AreEqual(DockState.Hidden, Main.toolSummary.DockState)
        Ui.Click(Main.mnuViewSummary)
        Assert.AreNotEqual(DockState.Hidden, Main.toolSummary.DockState)
    End Sub
End Class
