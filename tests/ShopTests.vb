Imports Telerik.WinControls.UI

''' <summary>Steps shared by the shop and stock tests: a shop on a stand-in server, set up in the control window.</summary>
Public Module Shop
    ''' <summary>A new shop server made by stubs/make-trader.sh under a short temp path (SD_SERVERNAME holds 40 characters).</summary>
    Public Function NewServer() As String
        Dim server As String = "/tmp/ob" & Guid.NewGuid().ToString("N").Substring(0, 8) & "/s"
        Dim script As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/make-trader.sh"))
        Using p As Process = Process.Start(New ProcessStartInfo("bash", """" & script & """ " & server) With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
        Return server
    End Function

    ''' <summary>The server's Trader database as the program finds it for a shop of any group.</summary>
    Public Function TraderFile(server As String) As String
        Return server & "\Firebird\Firebird_1_5\Trader.fdb"
    End Function

    ''' <summary>Runs one statement against a Trader database file.</summary>
    Public Sub TraderSql(file As String, sql As String)
        Scalar("character set=WIN1251;data source=localhost;initial catalog=" & file & ";user id=SYSDBA;password=masterkey;Pooling=false;server type=1", sql)
    End Sub

    ''' <summary>Starts the program with one active shop on a new server, picks group and shop, remote off, one zone of bins.</summary>
    Public Function Prepare(Optional name As String = "Rosebank", Optional group As String = "ART", Optional bins As String = "5") As String
        Ui.Start()
        Dim server As String = NewServer()
        Main.SHOPDETAILSTableAdapter.Insert(1, name, server, "", "", "1", 1, "")
        Main.cbxShopGroup.SelectedIndex = Main.cbxShopGroup.Items.IndexOf(group)
        Ui.Click(Main.cbxShopName)
        Main.cbxShopName.SelectedIndex = Main.cbxShopName.Items.IndexOf(name)
        Main.tswRemote.Value = False
        Main.txtZoneQty.Text = "1"
        Main.txtBinQty.Text = bins
        Ui.Click(Main.btnZones)
        Ui.Click(Main.DocZone.Controls("btnZoneDone"))
        Return server
    End Function

    ''' <summary>Clicks Set and returns the messages it showed.</summary>
    Public Function SetShop() As String
        Messages.Clear()
        Ui.Click(Main.btnSet)
        Pump()
        Return String.Join(" | ", Messages)
    End Function

    Public Function Column(grid As RadGridView, name As String) As List(Of String)
        Return Enumerable.Range(0, grid.Rows.Count).Select(Function(i) CStr(grid.Rows(i).Cells(name).Value)).ToList()
    End Function
End Module

''' <summary>J5 to J12 and J30: shop details, choosing a shop, zones and bins, Set, Cancel, staff times, switches, state.</summary>
Public Class ShopTests
    <TearDown>
    Public Sub CloseProgram()
        Ui.Close()
    End Sub

    <Test>
    Public Sub SetCopiesTheTraderDatabaseLoadsStartStockAndListsTheBins()
        Prepare()
        Dim said As String = SetShop()
        StringAssert.Contains("Start stock on hand created.", said)
        Assert.AreEqual(5, Main.BINSTableAdapter.GetData().Rows.Count)
        Assert.AreEqual("5", Main.txtSummaryMisBin.Text)
        Assert.AreEqual("P1001", Column(Main.grdSOHBefore, "PM_PRODUCTCODE").First())
        Assert.AreEqual(Main.grdSOHBefore.Rows.Count, Main.SOH_BEFORETableAdapter.GetData().Rows.Count)
    End Sub
End Class
