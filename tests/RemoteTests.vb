''' <summary>J31: a remote shop's stock sent to the stock host and fetched there (the FTP stand-in).</summary>
Public Class RemoteTests
    ''' <summary>The stand-in's folder for the shop Melville (stubs/ftp-server.sh).</summary>
    Private Const Folder As String = "/srv/obdera/ftp/stocktake/Melville"

    <SetUp>
    Public Sub EmptyTheShopsFolder()
        If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
        Directory.CreateDirectory(Folder)
    End Sub

    <TearDown>
    Public Sub CloseProgram()
        Ui.Close()
    End Sub

    ''' <summary>Starts the program with the shop Melville on SERVER chosen and remote on, answered.</summary>
    Private Sub ChooseRemoteShop(server As String, send As String)
        Ui.Start()
        Main.SHOPDETAILSTableAdapter.Insert(1, "Melville", server, "", "", "1", 1, "")
        Ui.Click(Main.cbxShopName)
        Main.cbxShopName.SelectedIndex = 0
        Ui.Click(Main.tswRemote)
        Ui.Answer(send)
        Ui.Click(Main.tswRemote)
    End Sub

    <Test>
    Public Sub StartStockUploadedByTheShopLoadsIntoTheStartGridAtHeadOffice()
        ChooseRemoteShop("/srv/obdera/shop", "Yes")
        Ui.Answer("Yes", "Yes")
        Ui.Click(Main.mnuFileUploadStock)
        Assert.IsTrue(Ui.Said("Stock upload completed."), String.Join(vbLf, Ui.Messages))
        Dim sent As String = Path.Combine(Folder, Replace(CStr(Date.Now.Date), "/", "") & "start")
        Assert.IsTrue(File.Exists(sent))
        ' Lines without an alias code are left out of the grid.
        Dim lines As String() = File.ReadAllLines(sent).Where(Function(l) l.Split("|"c)(5) <> "").ToArray()
        ' Remote off removes the remote folder with the upload folders in it.
        Dim remote As String = Documents & "\ObdeRa\Remote"
        Assert.IsTrue(Directory.Exists(remote & "\Upload\Melville"), String.Join(vbLf, Ui.Messages))
        Ui.Click(Main.tswRemote)
        Assert.IsEmpty(Directory.GetFileSystemEntries(Path.GetDirectoryName(Documents)).Where(Function(e) e.StartsWith(remote)))

        ChooseRemoteShop("/srv/obdera/elsewhere", "No")
        Ui.Answer("Yes")
        Ui.Click(Main.mnuFileDownloadStock)
        Assert.IsFalse(File.Exists(sent), String.Join(vbLf, Ui.Messages))
        Assert.AreEqual(lines.Length, Main.grdSOHBefore.Rows.Count, String.Join(vbLf, Ui.Messages))
        Assert.AreEqual(lines(0).Split("|"c)(0), Main.grdSOHBefore.Rows(0).Cells(0).Value)
        Assert.AreEqual(lines.Length, Main.SOH_BEFORETableAdapter.GetData().Rows.Count)
    End Sub

    <Test>
    Public Sub StockUploadsFromATraderDatabasePickedByHandAndStopsWhenNoneIsPicked()
        ChooseRemoteShop("/srv/obdera/elsewhere", "Yes")
        File.Delete(Main.strShopDir & "\TRADERSTART.FDB")
        Ui.Answer("Yes", "Yes", "Yes", "Cancel")
        Ui.Click(Main.mnuFileUploadStock)
        Assert.IsFalse(Ui.Said("Stock upload completed."), String.Join(vbLf, Ui.Messages))
        ChooseRemoteShop("/srv/obdera/elsewhere", "Yes")
        Ui.Answer("Yes", "No", "Yes", "/srv/obdera/shop\Firebird\Firebird_1_5\trader.fdb")
        Ui.Click(Main.mnuFileUploadStock)
        Assert.IsTrue(Ui.Said("Stock upload completed."), String.Join(vbLf, Ui.Messages))
        Assert.IsTrue(File.Exists(Path.Combine(Folder, Replace(CStr(Date.Now.Date), "/", "") & "end")))
    End Sub

    <Test>
    Public Sub DownloadStopsOnAnEmptyFolderAndOnANameLeavingTheDownloadFolder()
        ChooseRemoteShop("/srv/obdera/elsewhere", "No")
        Ui.Answer("Yes")
        Ui.Click(Main.mnuFileDownloadStock)
        Assert.IsTrue(Ui.Said("Unable to download file System.ArgumentNullException"), String.Join(vbLf, Ui.Messages))

        ' A name on the server cannot hold "/", but a line break in it makes the listing's first
        ' line "..", the download folder's parent.
        Dim planted As String = Path.Combine(Folder, ".." & vbLf & "start")
        File.WriteAllText(planted, "P1001|Coffee mug|12.5||| 6001001000011| 12")
        Ui.Messages.Clear()
        Ui.Answer("Yes")
        Ui.Click(Main.mnuFileDownloadStock)
        Assert.AreEqual({": Unable to download file .."}, Ui.Messages.Skip(1).ToArray())
        Assert.IsTrue(File.Exists(planted))
        Assert.AreEqual(0, Main.grdSOHBefore.Rows.Count)
    End Sub
End Class
