Imports System.Configuration
Imports Telerik.WinControls.UI

''' <summary>Steps shared by the shop and stock tests: a shop on a stand-in server, set up in the control window.</summary>
Public Module Shop
    ''' <summary>
    ''' Holds the parent folder of each server NewServer makes, so CloseAll can delete the whole
    ''' temp tree. Entries build up across calls until CloseAll clears them.
    ''' </summary>
    Private ReadOnly Servers As New List(Of String)

    ''' <summary>A new shop server made by stubs/make-trader.sh under a short temp path (SD_SERVERNAME holds 40 characters).</summary>
    Public Function NewServer() As String
        ' The "N" format gives 32 hex digits with no hyphens, and the first eight are kept. For
        ' example "/tmp/ob1a2b3c4d/s" is 17 characters, well inside the 40 the server name column
        ' holds.
        Dim server As String = "/tmp/ob" & Guid.NewGuid().ToString("N").Substring(0, 8) & "/s"
        ' The script is found four folders above the test binaries' base directory; GetFullPath
        ' resolves the ".." parts into one absolute path.
        Dim script As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/make-trader.sh"))
        ' The script path is quoted so spaces in it survive, while the server path goes unquoted.
        ' UseShellExecute False starts bash directly rather than through the shell.
        Using p As Process = Process.Start(New ProcessStartInfo("bash", """" & script & """ " & server) With {.UseShellExecute = False})
            ' Waiting is needed because callers read the server's files as soon as this returns.
            ' The exit code is not read, so a failed script only shows up later, as missing files.
            p.WaitForExit()
        End Using
        ' Recording the parent (e.g. "/tmp/ob1a2b3c4d") rather than the server lets CloseAll also
        ' remove files that tests copy beside the server.
        Servers.Add(Path.GetDirectoryName(server))
        Return server
    End Function

    ''' <summary>The server's Trader database as the program finds it for a shop of any group.</summary>
    Public Function TraderFile(server As String) As String
        ' Backslash parts are appended to a slash path, e.g.
        ' "/tmp/ob1a2b3c4d/s\Firebird\Firebird_1_5\Trader.fdb". This is the same form
        ' ChoosingAShop... expects to find in the saved CSTrader string.
        Return server & "\Firebird\Firebird_1_5\Trader.fdb"
    End Function

    ''' <summary>Runs one statement against a Trader database file.</summary>
    Public Sub TraderSql(file As String, sql As String)
        ' Pooling=false keeps a finished connection out of a pool, so it does not linger as an
        ' attachment when Attached counts later. Whatever the statement returns is discarded.
        Scalar("character set=WIN1251;data source=localhost;initial catalog=" & file & ";user id=SYSDBA;password=masterkey;Pooling=false;server type=1", sql)
    End Sub

    ''' <summary>How many connections besides this one and the engine's own a database file has open.</summary>
    Public Function Attached(file As String) As Integer
        ' Firebird's mon$attachments lists every connection to the file. Leaving out
        ' current_connection drops this query's own, and mon$system_flag = 0 keeps only user
        ' connections, so 0 means nothing else holds the file open.
        Return CInt(Scalar("character set=WIN1251;data source=localhost;initial catalog=" & file & ";user id=SYSDBA;password=masterkey;Pooling=false;server type=1",
                           "select count(*) from mon$attachments where mon$attachment_id <> current_connection and mon$system_flag = 0"))
    End Function

    ''' <summary>A value from the program's working database.</summary>
    Public Function Db(sql As String) As Object
        ' Uses the connection string from the program's own settings, so queries see exactly the
        ' database the program writes. The value comes back as an Object, and tests compare it to
        ' numbers or strings directly.
        Return Scalar(Global.ObdeRa.My.MySettings.Default.CSObdeRa, sql)
    End Function

    ''' <summary>Starts the program with one active shop, named after its new server (so its day folder is new too), picks group and shop, remote off, one zone of bins.</summary>
    Public Function Prepare(Optional group As String = "ART") As String
        ' The program must be running before rows can go in through its table adapter.
        Ui.Start()
        Dim server As String = NewServer()
        ' The shop name is the temp folder name, e.g. "ob1a2b3c4d". It is new on every call, so
        ' the day folder built from it never meets one left by an earlier test.
        Dim name As String = Path.GetFileName(Path.GetDirectoryName(server))
        Main.SHOPDETAILSTableAdapter.Insert(1, name, server, "", "", "1", 1, "")
        ' The row must exist before Pick, because clicking the shop list fills it from the shop
        ' table.
        Pick(group, name)
        ' Remote is forced off whatever choosing the shop left it at, so the steps below work
        ' without the remote folders.
        Main.tswRemote.Value = False
        ' With a single zone no from or to boxes are typed before Done. Later tests still find
        ' five bins, BIN000001 to BIN000005.
        Main.txtZoneQty.Text = "1"
        Main.txtBinQty.Text = "5"
        Ui.Click(Main.btnZones)
        Ui.Click(Main.DocZone.Controls("btnZoneDone"))
        ' The server path is returned so a test can change that server's Trader file after Set.
        Return server
    End Function

    ''' <summary>Closes the program and removes the test's servers.</summary>
    Public Sub CloseAll()
        ' The program is closed first, so none of its connections still holds files in the folders
        ' deleted next.
        Ui.Close()
        ' Each folder is removed recursively, taking the server and any copies placed beside it.
        Servers.ForEach(Sub(d) Directory.Delete(d, True))
        ' Clearing stops the next test from trying to delete folders that are already gone.
        Servers.Clear()
    End Sub

    ''' <summary>Picks the group, opens the shop list and picks the shop.</summary>
    Public Sub Pick(group As String, name As String)
        ' The group is set before the shop list is clicked, the same order a user follows. A group
        ' or name not in a list gives IndexOf -1.
        Main.cbxShopGroup.SelectedIndex = Main.cbxShopGroup.Items.IndexOf(group)
        Ui.Click(Main.cbxShopName)
        Main.cbxShopName.SelectedIndex = Main.cbxShopName.Items.IndexOf(name)
    End Sub

    ''' <summary>Clicks a button and returns the messages it showed.</summary>
    Public Function Press(button As Control) As String
        ' Clearing first limits the returned text to what this one click showed.
        Messages.Clear()
        Ui.Click(button)
        ' Messages are read only after Pump, as every other test does before checking what was
        ' said.
        Pump()
        ' Joining with " | " lets a test look for any one message with a single
        ' StringAssert.Contains.
        Return String.Join(" | ", Messages)
    End Function

    ''' <summary>Types text into a cell of a grid as a user does (line: the row on screen; the last is the new-row line).</summary>
    Public Sub Type(grid As RadGridView, line As Integer, column As String, text As String)
        ' The edit goes through the DataGridView hosted inside the grid, so the grid's own editing
        ' events run. First throws if the grid hosts none.
        Dim view As DataGridView = grid.Controls.OfType(Of DataGridView)().First()
        ' The cell is found by column name and row. The last row is the new-row line, so typing
        ' there starts a new record.
        view.CurrentCell = view(column, line)
        ' BeginEdit(True) selects the cell's text, so setting the editing control's Text replaces
        ' the old value instead of adding to it.
        view.BeginEdit(True)
        view.EditingControl.Text = text
        ' EndEdit commits the text to the cell only. The row itself is committed when focus leaves
        ' it, which is why ShopDetails... moves focus before saving.
        view.EndEdit()
    End Sub

    ''' <summary>
    ''' Returns one column's values as strings, in the order the rows appear. Callers use IndexOf on
    ''' the list to find a row by value, which gives -1 when the value is absent.
    ''' </summary>
    Public Function Column(grid As RadGridView, name As String) As List(Of String)
        Return Enumerable.Range(0, grid.Rows.Count).Select(Function(i) CStr(grid.Rows(i).Cells(name).Value)).ToList()
    End Function

    ''' <summary>A file of the shop's day folder (the program's names, taken literally).</summary>
    Public Function ShopFile(name As String) As String
        ' A backslash join, not Path.Combine, appends the name exactly as the program builds it,
        ' e.g. ShopFile("log.txt") gives strShopDir & "\log.txt".
        Return Main.strShopDir & "\" & name
    End Function
End Module

''' <summary>J5 to J12: shop details, choosing a shop, zones and bins, Set, Cancel, staff times, switches, picking the shop database.</summary>
Public Class ShopTests
    <TearDown>
    Public Sub CloseProgram()
        ' CloseAll is used even by tests that never call Prepare, so any server made with
        ' NewServer is still removed.
        CloseAll()
    End Sub

    <Test>
    Public Sub ShopDetailsAddEditMoveSaveAndToggle()
        Ui.Start()
        Ui.Click(Main.mnuEditShopDetails)
        Pump()
        ' In an empty grid row 0 is the new-row line, so these two typings create the first shop.
        Type(Main.grdShopDetails, 0, "SD_NAME", "Sandton")
        Type(Main.grdShopDetails, 0, "SD_ACTIVE", "1")
        Main.butShopDetailsSave.Focus() ' leaving the grid ends its new row, as moving to another row does below
        Ui.Click(Main.butShopDetailsSave)
        Pump()
        ' The check reads the database, not the grid, so it proves the save reached storage.
        Assert.AreEqual("Sandton", Db("select SD_NAME from SHOPDETAILS where SD_ID = 1"))
        ' With one saved row, row 1 is now the new-row line. Typing on row 0 afterwards leaves it,
        ' which ends the new row without a focus change.
        Type(Main.grdShopDetails, 1, "SD_NAME", "Rosebank")
        Type(Main.grdShopDetails, 1, "SD_ACTIVE", "0")
        Type(Main.grdShopDetails, 0, "SD_MANAGER", "Ann")
        Ui.Click(Main.butShopDetailsSave)
        Pump()
        ' Rosebank gets id 2, one past Sandton's.
        Assert.AreEqual(2, Db("select SD_ID from SHOPDETAILS where SD_NAME = 'Rosebank'"))
        Assert.AreEqual("Ann", Db("select SD_MANAGER from SHOPDETAILS where SD_ID = 1"))
        ' The position is reset to the first record, so Next and Back land on known shops.
        Main.SHOPDETAILSBindingSource.Position = 0
        Ui.Click(Main.butShopDetailsNext)
        Assert.AreEqual("Rosebank", Main.txtShopDetailsShopName.Text)
        Ui.Click(Main.butShopDetailsBack)
        Assert.AreEqual("Sandton", Main.txtShopDetailsShopName.Text)
        Dim grey As New List(Of String)
        ' The handler records the name of each row drawn with a fill. Rosebank, saved with active
        ' "0", is expected to be filled, and Sandton, with "1", is not.
        AddHandler Main.grdShopDetails.RowFormatting, Sub(s, e) If e.RowElement.DrawFill Then grey.Add(CStr(e.RowElement.RowInfo.Cells("SD_NAME").Value))
        ' Refresh formats the rows again, firing RowFormatting for each row drawn.
        Main.grdShopDetails.Refresh()
        Pump()
        CollectionAssert.Contains(grey, "Rosebank")
        CollectionAssert.DoesNotContain(grey, "Sandton")
        Ui.Click(Main.togShopDetails)
        Assert.AreEqual("Shop Open", Main.togShopDetails.Text)
        ' A second click turns the toggle back, so its text shows both states.
        Ui.Click(Main.togShopDetails)
        Assert.AreEqual("Shop Closed", Main.togShopDetails.Text)
    End Sub

    <Test>
    Public Sub ChoosingAShopFindsItsServerStartsTheDayLogAndWritesCSTrader()
        Ui.Start()
        ' The three shops are active with a server, inactive, and active with no server (Nothing).
        ' The list checked below holds only the active ones, in insert order.
        Main.SHOPDETAILSTableAdapter.Insert(1, "Rosebank", "/srv/obdera/shop", "", "", "1", 1, "")
        Main.SHOPDETAILSTableAdapter.Insert(2, "Closed", "/srv/obdera/shop", "", "", "1", 0, "")
        Main.SHOPDETAILSTableAdapter.Insert(3, "Nowhere", Nothing, "", "", "1", 1, "")
        Main.cbxShopGroup.SelectedIndex = Main.cbxShopGroup.Items.IndexOf("ART")
        Ui.Click(Main.cbxShopName)
        Assert.AreEqual({"Rosebank", "Nowhere"}, Main.cbxShopName.Items.Select(Function(i) i.Text).ToArray())
        Main.cbxShopName.SelectedIndex = 0
        StringAssert.Contains("#Shop name: ", File.ReadAllText(ShopFile("log.txt")))
        Assert.IsTrue(Main.tswRemote.Enabled)
        ' The connection string is read from the exe's config file on disk, so the check proves
        ' the program wrote it there.
        Dim cs As String = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None).ConnectionStrings.ConnectionStrings("ObdeRa.My.MySettings.CSTrader").ConnectionString
        StringAssert.Contains("initial catalog=/srv/obdera/shop\Firebird\Firebird_1_5\Trader.fdb;", cs)
        Messages.Clear()
        ' Index 1 is Nowhere, whose server is Nothing.
        Main.cbxShopName.SelectedIndex = 1
        Pump()
        Assert.IsTrue(Said("Server name not found in database. Please check shop database"))
        ' Position 2 is the third inserted row, Nowhere, so that shop stays selected even though
        ' its server lookup failed.
        Assert.AreEqual(2, Main.SHOPDETAILSBindingSource.Position)
    End Sub

    <Test>
    Public Sub ZonesMustCoverEveryBinBeforeDoneMakesTheBins()
        Ui.Start()
        Main.SHOPDETAILSTableAdapter.Insert(1, "Zones", "/srv/obdera/shop", "", "", "1", 1, "")
        Pick("ART", "Zones")
        ' An empty zone quantity is refused before any range check.
        StringAssert.Contains("Zone quantity not filled in.", Press(Main.btnZones))
        Main.txtZoneQty.Text = "40"
        Main.txtBinQty.Text = "10"
        ' 40 is above 32, the top of the allowed range.
        StringAssert.Contains("Zone quantity can only be between 1 and 32", Press(Main.btnZones))
        Main.txtZoneQty.Text = "2"
        Ui.Click(Main.btnZones)
        ' The zone panel's boxes are named by zone number: txtZoneFrom1, txtZoneTo1, txtZoneFrom2
        ' and so on.
        Dim box = Function(n As String) Main.DocZone.Controls(n)
        box("txtZoneFrom1").Text = "1"
        box("txtZoneTo1").Text = "6"
        box("txtZoneFrom2").Text = "8"
        box("txtZoneTo2").Text = "10"
        ' Zone 1 covers bins 1 to 6 and zone 2 covers 8 to 10 of ten bins, so bin 7 is the one
        ' reported.
        StringAssert.Contains("Missing Bin: 7", Press(box("btnZoneDone")))
        ' The zone quantity is checked again at Done, so raising it to 33 after the panel opened
        ' is still refused.
        Main.txtZoneQty.Text = "33"
        StringAssert.Contains("Zone quantity out of bounds.", Press(box("btnZoneDone")))
        Assert.AreEqual(0, Db("select count(*) from BINS"))
        ' The refused Dones made no bins and left no connection on the working database.
        Assert.AreEqual(0, Attached(WorkingDatabase))
        Main.txtZoneQty.Text = "2"
        ' A start of 7 closes the gap: 1 to 6 and 7 to 10 now cover all ten bins.
        box("txtZoneFrom2").Text = "7"
        Ui.Click(box("btnZoneDone"))
        Assert.AreEqual(10, Db("select count(*) from BINS"))
        ' Bin codes are "BIN" plus a six-digit number. BIN000007 falls in zone 2's range of 7 to
        ' 10.
        Assert.AreEqual("2", Db("select BN_ZONECODE from BINS where BN_BINCODE = 'BIN000007'"))
        ' Cancel steps back one level at a time: the first disables the bin quantity, the second
        ' enables the zones button again.
        Ui.Click(Main.btnBinCancel)
        Assert.IsFalse(Main.txtBinQty.Enabled)
        Ui.Click(Main.btnBinCancel)
        Assert.IsTrue(Main.btnZones.Enabled)
    End Sub

    <Test>
    Public Sub SetCopiesTheTraderDatabaseLoadsStartStockAndListsTheBins()
        Prepare()
        ' Set copies the server's Trader file into the day folder under two names and loads the
        ' start stock from it.
        StringAssert.Contains("Start stock on hand created.", Press(Main.btnSet))
        Assert.IsTrue(File.Exists(ShopFile("TRADERSTART.FDB")))
        Assert.IsTrue(File.Exists(ShopFile("FIRSTTRADERSTART.FDB")))
        ' The stocktake code is the shop name followed by today's date as CStr formats it, with
        ' its slashes removed.
        Assert.AreEqual(Main.cbxShopName.Text & Replace(CStr(Date.Now.Date), "/", ""), Db("select ST_CODE from STCODE"))
        ' Prepare made five bins, and the summary lists each of them.
        Assert.AreEqual("5", Main.txtSummaryMisBin.Text)
        Assert.AreEqual({"BIN000001", "BIN000002", "BIN000003", "BIN000004", "BIN000005"}, Main.cbxSummaryMisBin.Items.Select(Function(i) i.Text).ToArray())
        Assert.AreEqual("P1001", Column(Main.grdSOHBefore, "PM_PRODUCTCODE").First())
        Assert.AreEqual(Main.grdSOHBefore.Rows.Count, Db("select count(*) from SOH_BEFORE"))
        ' A successful Set disables itself.
        Assert.IsFalse(Main.btnSet.Enabled)
    End Sub

    <Test>
    Public Sub SetRefusesWithoutGroupShopZonesOrBins()
        Ui.Start()
        Main.SHOPDETAILSTableAdapter.Insert(1, "Rosebank", "/srv/obdera/shop", "", "", "1", 1, "")
        ' The checks run in order: group, shop, zone totals, zone ranges, bin totals. Each press
        ' reports only the first one missing.
        StringAssert.Contains("Shop group not selected.", Press(Main.btnSet))
        ' A typed group that is not in the list still counts as not selected.
        Main.cbxShopGroup.Text = "MELVILIA"
        StringAssert.Contains("Shop group not selected.", Press(Main.btnSet))
        ' A listed group typed as text passes the group check.
        Main.cbxShopGroup.Text = "DMF"
        StringAssert.Contains("Shop name not selected.", Press(Main.btnSet))
        Pick("DMF", "Rosebank")
        StringAssert.Contains("Zone totals not set.", Press(Main.btnSet))
        Main.txtZoneQty.Text = "1"
        ' A zone quantity alone is not enough; Set still needs the from and to ranges made by
        ' Done.
        StringAssert.Contains("Zone bin from to not set.", Press(Main.btnSet))
        Main.txtBinQty.Text = "3"
        Ui.Click(Main.btnZones)
        Ui.Click(Main.DocZone.Controls("btnZoneDone"))
        ' Clearing the bin quantity after the bins were made is caught, so Set reads the box and
        ' not the bins table.
        Main.txtBinQty.Text = ""
        StringAssert.Contains("Bin totals not set.", Press(Main.btnSet))
        ' A refused Set stays enabled.
        Assert.IsTrue(Main.btnSet.Enabled)
    End Sub

    <Test>
    Public Sub SetOffersToPickTheTraderFileWhenTheServerHasNone()
        Dim server As String = Prepare("Cre@tivity")
        ' The copy sits beside the server, outside the path the program searches, so it can only
        ' be reached by picking it.
        Dim picked As String = Path.GetDirectoryName(server) & "/trader.fdb"
        ' Both names are deleted: the lowercase file and the Trader.fdb link. File.Delete does
        ' nothing if a name is already gone.
        File.Copy(server & "\Firebird\Firebird_1_5\trader.fdb", picked)
        File.Delete(server & "\Firebird\Firebird_1_5\trader.fdb")
        File.Delete(TraderFile(server))
        ' Not picking one fails the start stock load: the error, and no word of it being created.
        Ui.Answer("No")
        Dim said As String = Press(Main.btnSet)
        StringAssert.Contains("Error", said)
        StringAssert.DoesNotContain("Start stock on hand created.", said)
        ' "Yes" accepts the offer, and the path answers the file dialog that follows.
        Ui.Answer("Yes", picked)
        ' With the picked file the start load goes through, yet the integrity database message
        ' still appears.
        StringAssert.Contains("Integrity database not found on server.", Press(Main.btnSet))
        Assert.IsTrue(File.Exists(ShopFile("TRADERSTART.FDB")))
        ' The row is found by its alias, and its colour is read. Grid values keep a leading space,
        ' hence " Red" and " 6001005000102".
        Assert.AreEqual(" Red", Column(Main.grdSOHBefore, "PXC_COLOUR_DESCRIPTION")(Column(Main.grdSOHBefore, "PA_ALIASCODE").IndexOf(" 6001005000102")))
    End Sub

    <Test>
    Public Sub CancelClosesAndOffersToDeleteTheShopFolder()
        Prepare()
        ' Set creates the day folder and the copies that Cancel then offers to delete.
        Ui.Click(Main.btnSet)
        Dim folder As String = Main.strShopDir
        Assert.IsTrue(Directory.Exists(folder))
        Assert.IsTrue(File.Exists(ShopFile("TRADERSTART.FDB")))
        Ui.Answer("Yes")
        StringAssert.Contains("Do you want to delete the shop stocktake directory?", Press(Main.btnCancel))
        ' The parent is listed, and nothing in it may start with the day folder's path, so the
        ' folder itself is gone.
        Assert.IsEmpty(Directory.GetFileSystemEntries(Path.GetDirectoryName(folder)).Where(Function(entry) entry.StartsWith(folder)))
        ' Cancel re-enables Set and disables itself.
        Assert.IsTrue(Main.btnSet.Enabled)
        Assert.IsFalse(Main.btnCancel.Enabled)
    End Sub

    <Test>
    Public Sub StaffStartAndStopTimesGoToStaffTime()
        Ui.Start()
        ' Without a chosen shop, Start is refused before anything is written.
        StringAssert.Contains("Shop name not selected, Select shop name and try again.", Press(Main.btnStart))
        Prepare()
        Ui.Click(Main.btnStart)
        ' The code has the same form as the stocktake code that Set stores.
        Dim code As String = Main.cbxShopName.Text & Replace(CStr(Date.Now.Date), "/", "")
        ' The start time is stored as the text the date-time control shows.
        Assert.AreEqual(Main.dattimStaffStart.Text, Db("select ST_START from STAFFTIME where ST_STCODE = '" & code & "'"))
        Assert.IsTrue(Main.btnStop.Enabled)
        Ui.Click(Main.btnStop)
        Assert.AreEqual(Main.dattimStaffStop.Text, Db("select ST_STOP from STAFFTIME where ST_STCODE = '" & code & "'"))
        ' Stop fills in the same row instead of adding a second one.
        Assert.AreEqual(1, Db("select count(*) from STAFFTIME"))
        Assert.IsTrue(Main.btnStart.Enabled)
    End Sub

    <Test>
    Public Sub RemoteAndTradingSwitches()
        Prepare()
        Ui.Click(Main.btnSet)
        ' Answering "No" to the delete offer keeps the day folder, so the copy checks below have a
        ' folder to work in.
        Ui.Answer("No")
        Ui.Click(Main.btnCancel)
        ' Trading off removes the first start copy, and trading on makes it again.
        Main.tswTrading.Value = False
        Assert.IsFalse(File.Exists(ShopFile("FIRSTTRADERSTART.FDB")))
        Main.tswTrading.Value = True
        Assert.IsTrue(File.Exists(ShopFile("FIRSTTRADERSTART.FDB")))
        StringAssert.Contains("#Store trading: ", File.ReadAllText(ShopFile("log.txt")))
        Dim remote As String = Documents & "\ObdeRa\Remote\"
        ' "No" answers the send question. The shop then only receives: download is enabled and
        ' upload is not.
        Ui.Answer("No")
        Main.tswRemote.Value = True
        Pump()
        Assert.IsTrue(Said("Do you want to send stock from this store?"))
        Assert.IsTrue(Directory.Exists(remote))
        Assert.IsTrue(Main.mnuFileDownloadStock.Enabled)
        Assert.IsFalse(Main.mnuFileUploadStock.Enabled)
        ' Remote off removes the remote folder and disables download again.
        Main.tswRemote.Value = False
        Assert.IsFalse(Directory.Exists(remote))
        Assert.IsFalse(Main.mnuFileDownloadStock.Enabled)
    End Sub

    <Test>
    Public Sub SelectShopDatabaseCopiesThePickedFile()
        Ui.Start()
        Ui.Click(Main.mnuEditSelectShopDatabase)
        Pump()
        ' Without a chosen shop the menu item only shows this message.
        Assert.IsTrue(Said("No shopname selected, select shopname and retry"))
        Dim server As String = NewServer()
        Dim name As String = Path.GetFileName(Path.GetDirectoryName(server))
        Main.SHOPDETAILSTableAdapter.Insert(1, name, server, "", "", "1", 1, "")
        Pick("ART", name)
        Dim picked As String = Path.GetDirectoryName(server) & "/trader.fdb"
        File.Copy(TraderFile(server), picked)
        ' The path answers the open-file dialog that the menu item shows.
        Ui.Answer(picked)
        Ui.Click(Main.mnuEditSelectShopDatabase)
        Pump()
        ' Equal sizes show the day folder's TRADERSTART.FDB was copied from the picked file.
        Assert.AreEqual(New FileInfo(picked).Length, New FileInfo(ShopFile("TRADERSTART.FDB")).Length)
        Assert.IsTrue(File.Exists(ShopFile("FIRSTTRADERSTART.FDB")))
    End Sub
End Class
