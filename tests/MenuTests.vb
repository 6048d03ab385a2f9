Imports System.Configuration
Imports Telerik.WinControls

''' <summary>
''' J4, J32 to J35: Exit, the Database menu, themes, cradle and Data Reader, About. The test host
''' runs the tests in an application domain with no entry assembly, where Application.Restart
''' throws NotSupportedException before it does anything: a restart the program asks for shows
''' as that exception, and the test process is never restarted.
''' </summary>
Public Class MenuTests
    <TearDown>
    Public Sub CloseProgram()
        Ui.Close()
    End Sub

    Private Function Shops() As Integer
        ' Counts shop rows in the database named by the program's own connection setting.
        Return CInt(Scalar(Global.ObdeRa.My.MySettings.Default.CSObdeRa, "select count(*) from SHOPDETAILS"))
    End Function

    Private Sub AddShop()
        ' The server path is fixed, so repeated calls add equal rows.
        Main.SHOPDETAILSTableAdapter.Insert(1, "Rosebank", "/srv/obdera/shop", "", "", "1", 1, "")
    End Sub

    <Test>
    Public Sub ExitWarnsWhileTheDownloadPanelHoldsText()
        Ui.Start()
        Download.rtxtDownload.Text = "BIN000001"
        ' The queued "No" declines to exit despite the untransferred text.
        Ui.Answer("No")
        Ui.Click(Main.mnuFileExit)
        Assert.IsTrue(Said("downloads that haven't been transfered"))
        Assert.IsTrue(Main.Visible And Download.Visible)
        Download.rtxtDownload.Text = ""
        Messages.Clear()
        Ui.Click(Main.mnuFileExit)
        ' With the panel empty, Exit closes the main window without asking anything.
        Assert.IsFalse(Main.Visible)
        Assert.IsEmpty(Messages)
    End Sub

    <Test>
    Public Sub LocationShowsTheWorkingDatabase()
        Ui.Start()
        Ui.Click(Main.mnuDatabaseLocation)
        Assert.IsTrue(Said("ObdeRa database is located in: " & vbCrLf & WorkingDatabase))
    End Sub

    <Test>
    Public Sub RefreshWritesTheWorkingDatabaseIntoTheConfigFile()
        Dim file As String = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None).FilePath
        ' The test rewrites the program's config file, so the original text is kept and written
        ' back in Finally.
        Dim kept As String = IO.File.ReadAllText(file)
        Try
            Ui.Start()
            Ui.Click(Main.mnuDatabaseRefresh)
            Assert.IsTrue(Said("No shop selected"))
            AddShop()
            Main.cbxShopName.Text = "Rosebank"
            ' The program already works on the working database: nothing to rewrite.
            Messages.Clear()
            Ui.Click(Main.mnuDatabaseRefresh)
            Assert.IsEmpty(Messages)
            Dim settings = Global.ObdeRa.My.MySettings.Default, working As String = settings.CSObdeRa
            ' The setting is pointed at the template file name so Refresh finds something to
            ' rewrite. It is restored right after the click, before any assertion can fail.
            settings("CSObdeRa") = Replace(working, WorkingDatabase, "OBDERA.FDB")
            Ui.Answer("Cancel")
            Ui.Click(Main.mnuDatabaseRefresh)
            settings("CSObdeRa") = working
            Assert.IsTrue(Said("Application settings updated"))
            ' The config file is reopened to read what Refresh wrote, not the settings held in
            ' memory.
            Dim cs As String = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None).ConnectionStrings.ConnectionStrings("ObdeRa.My.MySettings.CSObdeRa").ConnectionString
            StringAssert.Contains("initial catalog=" & WorkingDatabase & ";", cs)
        Finally
            IO.File.WriteAllText(file, kept)
        End Try
    End Sub

    <Test>
    Public Sub UpgradeCopiesTheTemplateOverTheWorkingDatabaseAfterABackup()
        Ui.Start()
        AddShop()
        Ui.Answer("Yes")
        ' The restart after the upgrade surfaces as NotSupportedException, as described for the
        ' class.
        Assert.Throws(Of NotSupportedException)(Sub() Ui.Click(Main.mnuDatabaseUpgrade))
        Assert.IsTrue(Said("Database upgrade done. ObdeRa will now restart."))
        ' The template's copy has no shops, while the backup taken first still holds the one
        ' added.
        Assert.AreEqual(0, Shops())
        ' The backup name is built from today's date with its slashes removed.
        Dim backup As String = Documents & "\ObdeRa\Backup\\ObdeRa" & Replace(CStr(Date.Now.Date), "/", "") & ".FDB"
        Assert.AreEqual(1, CInt(Scalar(Replace(Global.ObdeRa.My.MySettings.Default.CSObdeRa, WorkingDatabase, backup), "select count(*) from SHOPDETAILS")))
    End Sub

    <Test>
    Public Sub UpgradeWithNoTemplateIsNotRequired()
        Dim template As String = Application.StartupPath & "\OBDERA.FDB"
        Ui.Start()
        ' Moving the template away, and back in Finally, is what makes the upgrade unnecessary.
        File.Move(template, template & ".kept")
        Try
            AddShop()
            Ui.Answer("No")
            Ui.Click(Main.mnuDatabaseUpgrade)
            Assert.IsTrue(Said("Upgrade not required."))
            Assert.AreEqual(1, Shops())
        Finally
            File.Move(template & ".kept", template)
        End Try
    End Sub

    <Test>
    Public Sub BackupThenRestoreBringsBackADeletedShop()
        Dim template As String = Application.StartupPath & "\OBDERA.FDB"
        Ui.Start()
        AddShop()
        ' The backup is of the working database, whether or not the template is still there.
        File.Move(template, template & ".kept")
        Try
            Ui.Click(Main.mnuDatabaseBackup)
        Finally
            File.Move(template & ".kept", template)
        End Try
        Assert.IsTrue(Said("Database backup done."))
        ' The newest .fbk file in the backup folder, by write time, is the one just made.
        Dim fbk As String = Directory.GetFiles(Path.GetDirectoryName(Documents)).Where(Function(f) f.StartsWith(Documents & "\ObdeRa\Backup\") And f.EndsWith(".fbk")).OrderBy(Function(f) File.GetLastWriteTime(f)).Last()
        ' Deleting the shop row is what the restore must undo.
        Scalar(Global.ObdeRa.My.MySettings.Default.CSObdeRa, "delete from SHOPDETAILS")
        Ui.Answer(fbk)
        Ui.Click(Main.mnuDataBaseRestore)
        Assert.IsTrue(Said("Restore completed."))
        Assert.AreEqual(1, Shops())
    End Sub

    <Test>
    Public Sub ThemeIsAppliedAndKeptForTheNextStart()
        Ui.Start()
        Ui.Click(Main.mnuEditThemesAqua)
        Assert.AreEqual("Aqua", ThemeResolutionService.ApplicationThemeName)
        Ui.Close()
        ' The theme name is cleared and the settings reloaded, so only the saved setting can bring
        ' Aqua back when Main is shown again.
        ThemeResolutionService.ApplicationThemeName = ""
        Global.ObdeRa.My.MySettings.Default.Reload()
        Main.Show()
        Pump()
        Assert.AreEqual("Aqua", ThemeResolutionService.ApplicationThemeName)
    End Sub

    <Test>
    Public Sub PortShowsTheCradleWhileItIsPluggedIn()
        ' A fake USB device tree is built in a temporary folder, and SYSFS_PATH points the program
        ' at it.
        Dim sysfs As String = Path.Combine(Path.GetTempPath(), "sysfs-" & Guid.NewGuid().ToString("N"))
        Dim hub As String = Path.Combine(sysfs, "bus/usb/devices/usb1"), cradle As String = Path.Combine(sysfs, "bus/usb/devices/1-1")
        Dim plug = Sub()
                       Directory.CreateDirectory(cradle)
                       File.WriteAllText(Path.Combine(cradle, "manufacturer"), "Silicon Labs" & vbLf)
                       File.WriteAllText(Path.Combine(cradle, "product"), "CP210x UART Bridge" & vbLf)
                   End Sub
        Directory.CreateDirectory(hub)
        File.WriteAllText(Path.Combine(hub, "product"), "EHCI Host Controller" & vbLf)
        ' A device with no name, listed before the cradle.
        Directory.CreateDirectory(Path.Combine(sysfs, "bus/usb/devices/1-0"))
        plug()
        Environment.SetEnvironmentVariable("SYSFS_PATH", sysfs)
        Try
            Ui.Start()
            Ui.Answer("No")
            ' Pumping for 5300 milliseconds gives the port timer time to find the cradle and ask
            ' about the Data Reader.
            Pump(5300)
            ' The cradle is shown as its manufacturer and product joined by a space.
            Assert.AreEqual("Silicon Labs CP210x UART Bridge", Main.lblStatusPort.Text)
            Assert.IsTrue(Said("Do you want to start the 'Data Reader' application?"))
            ' The port timer stops once the cradle is found.
            Assert.IsFalse(Main.TimerPort.Enabled)
            Directory.Delete(cradle, True)
            ' The Port menu checks again and reports the removed cradle.
            Ui.Click(Main.mnuEditPort)
            Assert.AreEqual("Cradle not connected.", Main.lblStatusPort.Text)
            plug()
            Ui.Answer("No")
            ' Clicking the status label checks again too and finds the cradle plugged back in.
            Ui.Click(Main.lblStatusPort)
            Assert.AreEqual("Silicon Labs CP210x UART Bridge", Main.lblStatusPort.Text)
        Finally
            ' The variable is cleared and the fake tree deleted even when an assertion fails.
            Environment.SetEnvironmentVariable("SYSFS_PATH", Nothing)
            Directory.Delete(sysfs, True)
        End Try
    End Sub

    <Test>
    Public Sub DataReaderSaysItIsNotInstalled()
        Ui.Start()
        ' "Yes" asks to start the Data Reader, which is not installed on the test machine.
        Ui.Answer("Yes")
        Ui.Click(Main.mnuEditDataReader)
        Assert.IsTrue(Said("Data Read application not installed!"))
    End Sub

    <Test>
    Public Sub AboutShowsTheVersion()
        Ui.Start()
        Ui.Click(Main.mnuHelpAbout)
        ' The version shown is the main form assembly's version, prefixed with "dv".
        Assert.IsTrue(Said("Version : dv" & GetType(Global.ObdeRa.ObdeRaMainForm).Assembly.GetName().Version.ToString()))
    End Sub
End Class
