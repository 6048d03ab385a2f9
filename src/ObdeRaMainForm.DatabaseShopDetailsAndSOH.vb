' Handles the main form's database menu (refresh, upgrade, backup and restore of the Firebird
' database), the shop details document, a background stream copy that drives the status bar
' progress, and the clearing and loading of the stock-on-hand and sales grids. Most of these
' handlers work through form-level fields such as dbObdeRa, dbObdeRaDir, strBackup and strShopDir,
' together with the CSObdeRa setting, so all of them must name the same database file. The upgrade
' and backup handlers close the SHOPDETAILS adapter connection before touching the database.
' Handlers that change table contents reload the matching DataTable through its table adapter
' afterwards. The stock-on-hand handlers need a shop in cbxShopName and a choice in cbxSOH, and
' the text of that choice picks the branch they take.
Imports System.IO
Imports System.Configuration
Imports FirebirdSql.Data.FirebirdClient
Imports FirebirdSql.Data.Services
Imports Telerik.WinControls
Imports Telerik.WinControls.Enumerations
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Docking
Imports System.Deployment.Application

Partial Public Class ObdeRaMainForm
    Inherits Telerik.WinControls.UI.ShapedForm

    '======================================================================================================================================
    '============================================================  Menu ===================================================================
    '======================================================================================================================================

    '=========================================================== Database ==================================================================
    Private Sub mnuDatabaseRefresh_Click(sender As Object, e As EventArgs) Handles mnuDatabaseRefresh.Click
        Dim strConn As String = My.Settings.CSObdeRa
        ' The database path is cut from the CSObdeRa setting between "catalog=" and ";user", so
        ' that string must hold both markers in this order and in lower case. For example,
        ' "initial catalog=C:\Data\A.FDB;user id=..." yields "C:\Data\A.FDB".
        Dim startIndex As Integer = strConn.IndexOf("catalog=") + "catalog=".Length
        ' If either marker is missing, IndexOf returns -1 and Substring throws. This happens
        ' before the Try block, so the error is not shown in the message box below.
        Dim length As Integer = strConn.IndexOf(";user") - startIndex
        Dim currentDb As String = strConn.Substring(startIndex, length)

        ' The shop check runs after the path is parsed, but still before any file is moved or any
        ' setting is written.
        If cbxShopName.Text = "" Then
            RadMessageBox.Show("No shop selected, select a shop first.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            cbxShopName.Focus()
            Exit Sub
        End If

        Try
            ' The file is moved only when no database exists at the target, so refresh never
            ' overwrites an existing database. MoveFile removes dbObdeRa from its original
            ' location.
            If Not My.Computer.FileSystem.FileExists(dbObdeRaDir) Then
                My.Computer.FileSystem.MoveFile(dbObdeRa, dbObdeRaDir, True)
            End If

            ' The CSObdeRa entry is rewritten only when it names another database. The value is
            ' saved to the config file, while the running settings keep the old value until the
            ' application restarts.
            If currentDb <> dbObdeRaDir Then
                ' The new string keeps the "catalog=" ... ";user" layout, so the parsing above
                ' still works on the next refresh.
                config.ConnectionStrings.ConnectionStrings("ObdeRa.My.MySettings.CSObdeRa").ConnectionString = "character set=WIN1251;data source=localhost;initial catalog=" + dbObdeRaDir + ";user id=SYSDBA;password=<password>;Pooling=false;server type=1"
                config.Save()

                Dim result As DialogResult = RadMessageBox.Show("Application settings updated, Uniss needs to restart.", "Information", MessageBoxButtons.OKCancel, RadMessageIcon.Info)
                ' OK restarts so the new connection string is used. Cancel keeps the app running,
                ' and RefreshSection makes ConfigurationManager reread the saved section on its
                ' next read.
                If result = Windows.Forms.DialogResult.OK Then
                    Application.Restart()
                Else
                    ConfigurationManager.RefreshSection("connectionStrings")
                End If
            End If
        Catch ex As Exception
            ' Nothing is rolled back here, so a file that was already moved stays moved if saving
            ' the config fails.
            RadMessageBox.Show("Error: " & vbCrLf & ex.ToString, "Error", MessageBoxButtons.OK, RadMessageIcon.Error)
        End Try
    End Sub

    Private Sub mnuDatabaseUpgrade_Click(sender As Object, e As EventArgs) Handles mnuDatabaseUpgrade.Click
        ' The connection is closed so the database at dbObdeRaDir is not held open while it is
        ' copied over.
        If SHOPDETAILSTableAdapter.Connection.State = ConnectionState.Open Then
            lblStatusInfo.Text = "Connection close."
            Application.DoEvents()
            SHOPDETAILSTableAdapter.Connection.Close() 'close DB connection
        End If
        Try
            ' dbObdeRa is reset to the copy shipped next to the executable. Whether that file
            ' exists decides below whether an upgrade runs at all.
            dbObdeRa = Application.StartupPath & "\OBDERA.FDB"

            ' A backup is offered only when a database already exists at the target. A first
            ' install goes straight to the copy.
            If My.Computer.FileSystem.FileExists(dbObdeRaDir) Then
                If RadMessageBox.Show("Database exists, do you want to create a backup before upgrading?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    If Not My.Computer.FileSystem.DirectoryExists(strBackup) Then
                        lblStatusInfo.Text = "Create backup directory."
                        Application.DoEvents()
                        My.Computer.FileSystem.CreateDirectory(strBackup)
                    End If
                    lblStatusInfo.Text = "Backup copy file"
                    Application.DoEvents()
                    ' The backup name is "ObdeRa" plus today's date with slashes removed, and
                    ' overwrite is True. A second upgrade on the same day therefore replaces that
                    ' day's backup. Here "\ObdeRa" supplies the separator after strBackup.
                    My.Computer.FileSystem.CopyFile(dbObdeRaDir, strBackup & "\ObdeRa" & Replace(CStr(Date.Now.Date), "/", "") & ".FDB", True) 'create backup
                End If
            End If

            ' When no shipped file is present, the handler reports that no upgrade is needed and
            ' returns without restarting. On network-deployed installs the file is deleted after
            ' copying, which is how later runs reach that branch.
            If My.Computer.FileSystem.FileExists(dbObdeRa) Then
                lblStatusInfo.Text = "Update copy file"
                ' Since we have a file to open, we know this database file is going to be be replaced by a newer version
                Application.DoEvents()
                ' Overwrite True replaces the live database with the shipped copy. Data not kept
                ' in the backup above is gone.
                My.Computer.FileSystem.CopyFile(dbObdeRa, dbObdeRaDir, True)

                If ApplicationDeployment.IsNetworkDeployed Then
                    lblStatusInfo.Text = "Update delete file"
                    ' Now that the newer version is in, we need to delete the source db file so that ClickOnce sees the file as updated next time the app is run
                    Application.DoEvents()
                    My.Computer.FileSystem.DeleteFile(dbObdeRa)
                End If
            Else
                RadMessageBox.Show("Upgrade not required.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
        Catch ex As Exception
            ' On error the handler returns before blnUpdate is set or the app restarts, and the
            ' connection closed above stays closed.
            RadMessageBox.Show("The following error occured: " & vbCrLf & ex.ToString, "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try

        RadMessageBox.Show("Database upgrade done. ObdeRa will now restart.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
        lblStatusInfo.Text = "Ready."
        ' blnUpdate is set True only on this successful path, after the copy and just before the
        ' restart.
        blnUpdate = True
        Application.Restart()
    End Sub

    Private Sub mnuDatabaseBackup_Click(sender As Object, e As EventArgs) Handles mnuDatabaseBackup.Click
        Dim backup As New FbBackup()
        Dim backupFile As FbBackupFile
        If SHOPDETAILSTableAdapter.Connection.State = ConnectionState.Open Then
            lblStatusInfo.Text = "Connection close."
            Application.DoEvents()
            SHOPDETAILSTableAdapter.Connection.Close() 'close DB connection
        End If
        lblStatusInfo.Text = "Create backup name."
        Application.DoEvents()
        ' The backup name is the date with slashes and dashes removed, then " -", then the time of
        ' day with colons removed, minus its last three characters. With a 12-hour clock, "2:30:15
        ' PM" becomes "23015 PM", and the cut leaves "23015". The exact text follows the culture's
        ' formats.
        Dim dbBackup As String = Replace(CStr(Date.Now.Date), "/", "")
        dbBackup = Replace(dbBackup, "-", "")
        dbBackup += " -"
        dbBackup += CStr(TimeOfDay)
        dbBackup = Replace(dbBackup, ":", "")
        dbBackup = dbBackup.Substring(0, dbBackup.Length - 3)

        lblStatusInfo.Text = "Writing backup."
        Application.DoEvents()
        ' FileLen returns a Long. CInt throws OverflowException for a database larger than
        ' Integer.MaxValue bytes, and nothing in this handler catches it.
        Dim FileSize As Integer = CInt(FileSystem.FileLen(dbObdeRaDir))

        ' strBackup is joined to the file name with no separator here, unlike the upgrade backup,
        ' which adds "\ObdeRa". So strBackup must end with a backslash for the file to land inside
        ' that folder.
        backupFile = New FbBackupFile(strBackup & dbBackup & ".fbk", FileSize) 'For backup
        backup.BackupFiles.Add(backupFile)
        ' The file size above comes from dbObdeRaDir, and the backup source from the CSObdeRa
        ' connection string. Both must name the same database.
        backup.ConnectionString = My.Settings.CSObdeRa
        ' Execute runs the backup synchronously. With no Try here, a failure leaves the handler,
        ' and the shop details reload below is skipped.
        backup.Execute()

        RadMessageBox.Show("Database backup done.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
        ' Fill opens its own connection, so the shop rows are shown again after the close above.
        SHOPDETAILSTableAdapter.Fill(DSObdeRa.SHOPDETAILS)
        lblStatusInfo.Text = "Ready."
    End Sub

    Private Sub mnuDataBaseRestore_Click(sender As Object, e As EventArgs) Handles mnuDataBaseRestore.Click
        Dim restore As New FbRestore()

        '----------------------------------------------------- Select *.fbk file -----------------------------------------------------------
        Dim openFileDialog1 As New System.Windows.Forms.OpenFileDialog
        openFileDialog1.Title = "Select the database to restore."
        openFileDialog1.CheckFileExists = True
        ' The dialog opens in the backup folder. Only *.fbk files from the backup menu are listed;
        ' the .FDB copies made by upgrade are not.
        openFileDialog1.InitialDirectory = strBackup
        openFileDialog1.Filter = "Obdera Database|*.fbk"

        If openFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim dbToRestore As String

            dbToRestore = openFileDialog1.FileName

            ' As in the backup, the size comes from FileLen through CInt, which overflows above
            ' Integer.MaxValue bytes.
            Dim backupFile As FbBackupFile = New FbBackupFile(dbToRestore, CInt(FileLen(dbToRestore))) 'For backup
            restore.ConnectionString = My.Settings.CSObdeRa
            restore.BackupFiles.Add(backupFile)

            restore.Verbose = True
            ' Page size is in bytes and page buffers is a count of pages. The Replace flag
            ' overwrites whatever database CSObdeRa names.
            restore.PageSize = 4096
            restore.PageBuffers = 2048
            restore.Options = FbRestoreFlags.Replace
            ' Pooled connections are cleared so no idle attachment keeps the database open while
            ' Replace overwrites it.
            FbConnection.ClearAllPools()
            ' A failed restore throws out of the handler. The completion message appears only if
            ' Execute returns.
            restore.Execute()
            RadMessageBox.Show("Restore completed.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
        Else
            RadMessageBox.Show("Restore canceled.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
        End If
    End Sub
    '=========================================================== Database ==================================================================

    Private Sub togShopDetails_ToggleStateChanged(ByVal sender As Object, ByVal args As StateChangedEventArgs) Handles togShopDetails.ToggleStateChanged
        ' The handler only changes the toggle's text and image.
        If togShopDetails.ToggleState = ToggleState.On Then
            togShopDetails.Text = "Shop Open"
            togShopDetails.Image = My.Resources.Open_6529
        Else
            togShopDetails.Text = "Shop Closed"
            togShopDetails.Image = My.Resources.Close_6519
        End If
    End Sub

    Private Sub mnuEditShopDetails_Click(sender As Object, e As EventArgs) Handles mnuEditShopDetails.Click
        ' Fill runs each time the document is opened, so the table is reloaded from the database
        ' and unsaved edits in it are replaced.
        SHOPDETAILSTableAdapter.Fill(Me.DSObdeRa.SHOPDETAILS)

        ' A closed document is Hidden. AddDocument puts it back into the dock so that Select can
        ' bring it to the front.
        If docShopDetails.DockState = DockState.Hidden Then
            dockMain.AddDocument(docShopDetails)
        End If

        docShopDetails.Select()
    End Sub

    Private Sub butShopDetailsSave_Click(sender As Object, e As EventArgs) Handles butShopDetailsSave.Click
        ' Validate and EndEdit push the value still being edited into the DataTable row. Without
        ' them that value would be missing when Update writes the changes.
        Me.Validate()
        Me.SHOPDETAILSBindingSource.EndEdit()
        Me.SHOPDETAILSTableAdapter.Update(Me.DSObdeRa)
        ' Refilling after Update reloads the rows as the database now holds them.
        SHOPDETAILSTableAdapter.Fill(Me.DSObdeRa.SHOPDETAILS)
    End Sub

    Private Sub butShopDetailsBack_Click(sender As Object, e As EventArgs) Handles butShopDetailsBack.Click
        ' Both navigation buttons switch to cell selection before moving. At the first or last
        ' row, MovePrevious or MoveNext leaves the position unchanged.
        grdShopDetails.SelectionMode = GridViewSelectionMode.CellSelect
        SHOPDETAILSBindingSource.MovePrevious()
    End Sub

    Private Sub butShopDetailsNext_Click(sender As Object, e As EventArgs) Handles butShopDetailsNext.Click
        grdShopDetails.SelectionMode = GridViewSelectionMode.CellSelect
        SHOPDETAILSBindingSource.MoveNext()
    End Sub

    '============================================================  Menu ===================================================================
    '======================================================================================================================================


    '======================================================================================================================================
    '============================================================  Status Bar =============================================================
    '======================================================================================================================================
    Private Sub bwCopyFile_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bwCopyFile.DoWork
        ' e.Argument must be a Stream array with the source at index 0 and the destination at
        ' index 1. Both streams are disposed in Finally, so the caller gives them up when it
        ' starts the worker.
        Dim source As Stream = DirectCast(e.Argument, Stream())(0)
        Dim dest As Stream = DirectCast(e.Argument, Stream())(1)
        Dim buffer As Byte() = New Byte(99) {}
        Dim bytesRead As Integer
        Dim totalBytes As Integer

        Try
            Do
                ' Reads take up to 100 bytes at a time. The loop makes one last pass when Read
                ' returns 0, writing nothing, and then stops.
                bytesRead = source.Read(buffer, 0, buffer.Length)
                dest.Write(buffer, 0, bytesRead)
                totalBytes += bytesRead

                ' source.Length needs a seekable stream. For a 3000-byte source, 200 bytes gives
                ' 6.67, which CInt rounds to 7, and nothing is reported. 300 bytes gives exactly
                ' 10, which is reported. Values between multiples of five are skipped, and the
                ' same multiple can be reported more than once.
                Dim percentDone As Integer = CInt((totalBytes / source.Length) * 100)
                If percentDone Mod 5 = 0 Then
                    bwCopyFile.ReportProgress(percentDone)
                End If
            Loop While bytesRead <> 0

        Catch ex As Exception
            ' Because the exception is caught here, RunWorkerCompleted runs as after a normal
            ' finish and resets the bar.
            RadMessageBox.Show(ex.ToString())
        Finally
            source.Dispose()
            dest.Dispose()
        End Try
    End Sub

    Private Sub bwCopyFile_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bwCopyFile.ProgressChanged
        ' ProgressChanged is raised on the thread that owns the worker, so prgStatus is updated
        ' here and not in DoWork.
        prgStatus.Value1 = e.ProgressPercentage
    End Sub

    Private Sub bwCopyFile_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwCopyFile.RunWorkerCompleted
        prgStatus.Value1 = 0
    End Sub
    '============================================================  Status Bar =============================================================
    '======================================================================================================================================

    Private Sub btnSOHClear_Click(sender As Object, e As EventArgs) Handles btnSOHClear.Click
        ' The csObdera value passed here is replaced by the CSObdeRa setting on the next line.
        Dim myConn As New FbConnection(csObdera)
        ' There is one command per table. Each branch sets the connection and text just before
        ' running the command.
        Dim scmdSOHBeforeDelete As FbCommand = New FbCommand()
        Dim scmdSOHAfterDelete As FbCommand = New FbCommand()
        Dim scmdSOHSaleReturnDelete As FbCommand = New FbCommand()
        myConn.ConnectionString = My.Settings.CSObdeRa

        ' A shop and a grid choice are both required before anything is deleted, although the
        ' delete statements do not use the shop.
        If cbxShopName.Text = "" Then
            RadMessageBox.Show("No shop selected, select a shop first.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            cbxShopName.Focus()
            Exit Sub
        End If
        If cbxSOH.Text = "" Then
            RadMessageBox.Show("Select grid to work with first.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            cbxSOH.Focus()
            Exit Sub
        End If

        ' Each choice asks for confirmation, and No exits. The grid's row count stands in for the
        ' table's contents, so an empty grid skips the delete.
        If cbxSOH.Text = "SOH Start" Then
            If RadMessageBox.Show("This will clear the stock on hand start grid." & vbNewLine &
                                "If sales where done you will not be able to track them." & vbNewLine &
                                "Do you want to continue?",
                                "Question",
                                MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                If grdSOHBefore.Rows.Count = 0 Then Exit Sub

                ' The connection is opened for each delete and closed in Finally. A failing
                ' statement still releases it, but the exception leaves the handler and the grid
                ' is not refilled.
                myConn.Open()
                Try
                    scmdSOHBeforeDelete.Connection = myConn
                    ' With no WHERE clause, every row of the table is removed.
                    scmdSOHBeforeDelete.CommandText = "delete from SOH_BEFORE"
                    scmdSOHBeforeDelete.ExecuteNonQuery()
                Finally
                    myConn.Close()
                End Try
                ' Refilling shows the now-empty table in its bound grid.
                SOH_BEFORETableAdapter.Fill(DSObdeRa.SOH_BEFORE)
            Else
                Exit Sub
            End If

        ElseIf cbxSOH.Text = "SOH End" Then
            If RadMessageBox.Show("This will clear the stock on hand end grid." & vbNewLine &
                                "Do you want to continue?",
                                "Question",
                                MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                If grdSOHAfter.Rows.Count = 0 Then Exit Sub

                myConn.Open()
                Try
                    scmdSOHAfterDelete.Connection = myConn
                    scmdSOHAfterDelete.CommandText = "delete from SOH_AFTER"
                    scmdSOHAfterDelete.ExecuteNonQuery()
                Finally
                    myConn.Close()
                End Try
                SOH_AFTERTableAdapter.Fill(DSObdeRa.SOH_AFTER)
            Else
                Exit Sub
            End If

        ElseIf cbxSOH.Text = "Both" Then
            If RadMessageBox.Show("This will clear the stock on hand start and end grids." & vbNewLine &
                                "If sales where done you will not be able to track them." & vbNewLine &
                                "Do you want to continue?",
                                "Question",
                                MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                ' There are four cases from the two row counts: both tables, only SOH_BEFORE, only
                ' SOH_AFTER, or neither, which only shows a message. And evaluates both sides.
                If grdSOHBefore.Rows.Count <> 0 And grdSOHAfter.Rows.Count <> 0 Then
                    myConn.Open()
                    Try
                        scmdSOHBeforeDelete.Connection = myConn
                        scmdSOHAfterDelete.Connection = myConn

                        scmdSOHBeforeDelete.CommandText = "delete from SOH_BEFORE"
                        scmdSOHAfterDelete.CommandText = "delete from SOH_AFTER"

                        ' No transaction is used, so if the second delete fails, the SOH_BEFORE
                        ' rows already deleted stay deleted.
                        scmdSOHBeforeDelete.ExecuteNonQuery()
                        scmdSOHAfterDelete.ExecuteNonQuery()
                    Finally
                        myConn.Close()
                    End Try
                    SOH_BEFORETableAdapter.Fill(DSObdeRa.SOH_BEFORE)
                    SOH_AFTERTableAdapter.Fill(DSObdeRa.SOH_AFTER)

                ElseIf grdSOHBefore.Rows.Count <> 0 And grdSOHAfter.Rows.Count = 0 Then
                    myConn.Open()
                    Try
                        scmdSOHBeforeDelete.Connection = myConn
                        scmdSOHBeforeDelete.CommandText = "delete from SOH_BEFORE"
                        scmdSOHBeforeDelete.ExecuteNonQuery()
                    Finally
                        myConn.Close()
                    End Try
                    SOH_BEFORETableAdapter.Fill(DSObdeRa.SOH_BEFORE)

                ElseIf grdSOHBefore.Rows.Count = 0 And grdSOHAfter.Rows.Count <> 0 Then
                    myConn.Open()
                    Try
                        scmdSOHAfterDelete.Connection = myConn
                        scmdSOHAfterDelete.CommandText = "delete from SOH_AFTER"
                        scmdSOHAfterDelete.ExecuteNonQuery()
                    Finally
                        myConn.Close()
                    End Try
                    SOH_AFTERTableAdapter.Fill(DSObdeRa.SOH_AFTER)

                Else
                    RadMessageBox.Show("No need to clear grids.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
                End If
            Else
                Exit Sub
            End If

        ElseIf cbxSOH.Text = "Sales/Returns" Then
            If RadMessageBox.Show("This will clear the sales/returns grid." & vbNewLine &
                                "Do you want to continue?",
                                "Question",
                                MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                If grdSaleReturn.Rows.Count = 0 Then Exit Sub

                myConn.Open()
                Try
                    scmdSOHSaleReturnDelete.Connection = myConn
                    ' The Sales/Returns choice clears the SALES table.
                    scmdSOHSaleReturnDelete.CommandText = "delete from SALES"
                    scmdSOHSaleReturnDelete.ExecuteNonQuery()
                Finally
                    myConn.Close()
                End Try
                SALESTableAdapter.Fill(DSObdeRa.SALES)
            Else
                Exit Sub
            End If
        Else
            ' Any other cbxSOH text leaves the handler without a message.
            Exit Sub
        End If
    End Sub

    Private Sub btnSOHLoad_Click(sender As Object, e As EventArgs) Handles btnSOHLoad.Click
        If cbxShopName.Text = "" Then
            RadMessageBox.Show("No shop selected, select a shop first.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            cbxShopName.Focus()
            Exit Sub
        End If

        ' When strServer holds the text "nothing", the load stops with a shop-not-found message.
        If strServer = "nothing" Then
            RadMessageBox.Show("Shop name not found", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        ' The shop folder is strStockTakeDir, then the shop name, then today's date without
        ' slashes, joined with no separator. The three trader paths are rebuilt only when that
        ' name changes, after a shop switch or on a new day.
        If strShopDir <> strStockTakeDir & cbxShopName.Text & Replace(CStr(Date.Now.Date), "/", "") Then
            strShopDir = strStockTakeDir & cbxShopName.Text & Replace(CStr(Date.Now.Date), "/", "")
            dbTraderStart = strShopDir & "\TRADERSTART.FDB"
            dbFirstTraderStart = strShopDir & "\FIRSTTRADERSTART.FDB"
            dbTraderEnd = strShopDir & "\TRADEREND.FDB"
        End If
        ' The folder is created before the grid choice is checked, so it exists even when the next
        ' check stops the load.
        If Not My.Computer.FileSystem.DirectoryExists(strShopDir) Then
            My.Computer.FileSystem.CreateDirectory(strShopDir)
        End If
        ' The shop named "Test" reads from dbTestLoc; every other shop reads from dbShopLoc.
        If cbxShopName.Text = "Test" Then
            dbLoc = dbTestLoc
        Else
            dbLoc = dbShopLoc
        End If

        '--- Fill Stock on Hand
        If cbxSOH.Text = "" Then
            RadMessageBox.Show("Select grid to work with first.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            cbxSOH.Focus()
            Exit Sub
        End If

        If cbxSOH.Text = "SOH Start" Then
            If grdSOHBefore.Rows.Count <> 0 Then
                If RadMessageBox.Show("This will clear and reload the stock on hand start grid." & vbNewLine &
                                    "If sales where done you will not be able to track them." & vbNewLine &
                                    "Do you want to continue?",
                                    "Question",
                                    MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    ' Each load path calls STCode first, then the Open method, then the Load
                    ' method for its side. The start side has no file check and always reopens.
                    STCode()
                    TraderStartOpen()
                    TraderStartLoad()
                    RadMessageBox.Show("Start stock on hand created.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
                Else
                    Exit Sub
                End If
            Else
                STCode()
                TraderStartOpen()
                TraderStartLoad()
                RadMessageBox.Show("Start stock on hand created.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
            End If
        ElseIf cbxSOH.Text = "SOH End" Then
            ' An end load is refused outright when blnTrading is False, with no prompt.
            If blnTrading = False Then
                RadMessageBox.Show(cbxShopName.Text & " not trading. Stock on hand end can not be loaded.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            If grdSOHAfter.Rows.Count <> 0 Then
                If RadMessageBox.Show("This will clear and reload the stock on hand end grid." & vbNewLine &
                                    "Do you want to continue?",
                                    "Question",
                                    MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    ' An existing dbTraderEnd can be reused. Yes runs TraderEndLoad without
                    ' TraderEndOpen; No deletes the file permanently and builds it again.
                    If Not My.Computer.FileSystem.FileExists(dbTraderEnd) Then
                        STCode()
                        TraderEndOpen()
                        TraderEndLoad()
                    Else
                        If RadMessageBox.Show("Stock on hand end data file exists. Do you want to use the current stock on hand data?",
                                    "Question",
                                    MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                            STCode()
                            TraderEndLoad()
                        Else
                            Try
                                ' With ThrowException, cancelling the delete raises an exception.
                                ' The Catch reports it and exits before any reload starts.
                                My.Computer.FileSystem.DeleteFile(dbTraderEnd, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs,
                                                                  Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently,
                                                                  Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)
                            Catch ex As Exception
                                RadMessageBox.Show("Error: " & vbCrLf & ex.ToString, "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                                Exit Sub
                            End Try

                            STCode()
                            TraderEndOpen()
                            TraderEndLoad()
                        End If
                    End If

                    RadMessageBox.Show("End stock on hand created.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
                Else
                    Exit Sub
                End If
            Else
                ' When the end grid is empty, there is no prompt and no file check, so
                ' TraderEndOpen runs even if dbTraderEnd already exists.
                STCode()
                TraderEndOpen()
                TraderEndLoad()
                RadMessageBox.Show("End stock on hand created.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
            End If

        ElseIf cbxSOH.Text = "Both" Then
            ' The prompt appears when either grid has rows. The start side is always loaded before
            ' blnTrading is checked, so a shop that is not trading still gets a fresh start load.
            If grdSOHBefore.Rows.Count <> 0 Or grdSOHAfter.Rows.Count <> 0 Then
                If RadMessageBox.Show("This will clear and reload the stock on hand start and end grid." & vbNewLine &
                                    "If sales where done you will not be able to track them." & vbNewLine &
                                    "Do you want to continue?",
                                    "Question",
                                    MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    STCode()
                    TraderStartOpen()
                    TraderStartLoad()
                    If blnTrading = False Then
                        RadMessageBox.Show(cbxShopName.Text & " not trading. Start stock on hand loaded, end stock on hand can not be loaded.",
                                           "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
                    Else
                        TraderEndOpen()
                        TraderEndLoad()
                        RadMessageBox.Show("Start and end stock on hand created.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
                    End If
                Else
                    Exit Sub
                End If
            Else
                STCode()
                TraderStartOpen()
                TraderStartLoad()
                If blnTrading = False Then
                    RadMessageBox.Show(cbxShopName.Text & " not trading. Start stock on hand loaded, end stock on hand can not be loaded.",
                                       "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
                Else
                    TraderEndOpen()
                    TraderEndLoad()
                    RadMessageBox.Show("Start and end stock on hand created.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
                End If
            End If

        ElseIf cbxSOH.Text = "Sales/Returns" Then
            ' This choice loads nothing here; it only points to the Sales button.
            RadMessageBox.Show("Sales/Returns can not be loaded." & vbNewLine &
                                "Use the 'Sales' button.",
                                "Error",
                                MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)

        End If
        ' The status resets only when the handler reaches its end. Early exits leave the label as
        ' it was.
        lblStatusInfo.Text = "Ready."
    End Sub


End Class
