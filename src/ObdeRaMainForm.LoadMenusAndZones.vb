' Drives the main form's lifecycle, its view and theme menus, and the generation of bin codes for
' each zone. Load points csObdera at a working Firebird copy, copying the bundled template there
' if needed, then empties the count tables and fills shop details; FormClosing empties the same
' tables again when blnUpdate is False. The menu handlers switch dock documents and tool windows
' between hidden and shown, and the download form is kept beside the main form's right edge.
' myButton_Click reads each zone's from/to bin range, checks that every bin from 1 to the bin
' quantity falls in some zone, and then rewrites the BINS table with one padded code per bin.
Imports FirebirdSql.Data.FirebirdClient
Imports Telerik.WinControls
'Reports
Imports Microsoft.Reporting.WinForms

Partial Public Class ObdeRaMainForm
    Inherits Telerik.WinControls.UI.ShapedForm

    Private Sub ObdeRaMainForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Every running process named Data_Read is ended before any table cleanup starts.
        For Each proc As Process In Process.GetProcessesByName("Data_Read")
            proc.Kill()
        Next
        blnTrading = True
        blnRemote = True
        ' The count tables are emptied on close only when blnUpdate is False. Load empties the
        ' same tables again, so a session that skipped this step still starts blank.
        If blnUpdate = False Then
            ClearZone()
            ClearBins()
            ClearFinal()
            ClearVar()
            ' The three deletes share one connection, and Finally closes it even if a delete
            ' throws; the exception still leaves the handler.
            Dim DBConnection As New FbConnection(csObdera)
            DBConnection.Open()
            Try
                Dim scmdSOHBeforeDelete As New FbCommand
                Dim scmdSOHAfterDelete As New FbCommand
                Dim scmdSalesDelete As New FbCommand
                scmdSOHBeforeDelete.Connection = DBConnection
                scmdSOHAfterDelete.Connection = DBConnection
                scmdSalesDelete.Connection = DBConnection
                scmdSOHBeforeDelete.CommandText = "delete from SOH_BEFORE"
                scmdSOHAfterDelete.CommandText = "delete from SOH_AFTER"
                scmdSalesDelete.CommandText = "delete from SALES"
                scmdSOHBeforeDelete.ExecuteNonQuery()
                scmdSOHAfterDelete.ExecuteNonQuery()
                scmdSalesDelete.ExecuteNonQuery()
            Finally
                DBConnection.Close()
            End Try
        End If
    End Sub

    Private Sub ObdeRaMainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Setup Database
        dbObdeRa = Application.StartupPath & "\OBDERA.FDB"
        ' The working database is the copy at dbObdeRaDir, never the file in the startup folder.
        ' The bundled file is only the template copied there when the copy is absent.
        If My.Computer.FileSystem.FileExists(dbObdeRaDir) = True Then
            ' The string is written into My.Settings and then read back, so csObdera and the
            ' CSObdeRa setting always hold the same value after either branch.
            My.Settings("CSObdeRa") = "character set=WIN1251;data source=localhost;initial catalog=" & dbObdeRaDir & ";user id=SYSDBA;password=masterkey;Pooling=false;server type=1"
            csObdera = My.Settings.CSObdeRa
        Else
            Try
                ' The third argument allows CopyFile to overwrite. This branch only runs when
                ' dbObdeRaDir does not exist yet.
                My.Computer.FileSystem.CopyFile(dbObdeRa, dbObdeRaDir, True)
                My.Settings("CSObdeRa") = "character set=WIN1251;data source=localhost;initial catalog=" & dbObdeRaDir & ";user id=SYSDBA;password=masterkey;Pooling=false;server type=1"
                csObdera = My.Settings.CSObdeRa
                ' The restart lets the form start again against the new copy. On Cancel, Load
                ' continues in this instance with csObdera already set.
                If RadMessageBox.Show("Application settings changed, ObdeRa will restart.", "Information", MessageBoxButtons.OKCancel, RadMessageIcon.Info) = DialogResult.OK Then
                    Application.Restart()
                    ' Exit Sub stops the rest of Load from running in the instance that is about
                    ' to restart.
                    Exit Sub
                End If
            Catch ex As Exception
                ' After a failed copy, Load carries on with whatever csObdera already holds.
                RadMessageBox.Show("Error: " & vbNewLine & ex.ToString, "Error", MessageBoxButtons.OK, RadMessageIcon.Error)
            End Try

        End If
        'Setup Theme
        ThemeResolutionService.ApplicationThemeName = My.Settings.UserTheme
        'Preset Controls
        DocZone.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden
        ' docPreCount is added back only if it is hidden, and is then selected so it is the active
        ' document at startup.
        If docPreCount.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden Then
            dockMain.AddDocument(docPreCount)
        End If
        docPreCount.Select()
        With Me.grdPreCount.MasterTemplate
            .AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        End With
        With Me.grdShopDetails.MasterTemplate
            .AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        End With
        With Me.grdSOHBefore.MasterTemplate
            .AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        End With
        With Me.grdSOHAfter.MasterTemplate
            .AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        End With
        With Me.grdFinal.MasterTemplate
            .AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        End With
        With Me.grdSaleReturn.MasterTemplate
            .AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        End With
        With Me.grdVariance.MasterTemplate
            .AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        End With
        ' Both staff times start at the current moment, so an untouched pair gives a duration of
        ' zero.
        dattimStaffStart.Value = Date.Now
        dattimStaffStop.Value = Date.Now
        TimerPort.Start()
        ' The in-memory clears and the table deletes below repeat the close-time cleanup, so every
        ' session starts with empty SOH_BEFORE, SOH_AFTER and SALES tables.
        ClearBins()
        ClearFinal()
        ClearZone()
        ClearVar()
        Dim DBConnection As New FbConnection(csObdera)
        DBConnection.Open()
        Try
            Dim scmdSOHBeforeDelete As New FbCommand
            Dim scmdSOHAfterDelete As New FbCommand
            Dim scmdSalesDelete As New FbCommand
            scmdSOHBeforeDelete.Connection = DBConnection
            scmdSOHAfterDelete.Connection = DBConnection
            scmdSalesDelete.Connection = DBConnection
            scmdSOHBeforeDelete.CommandText = "delete from SOH_BEFORE"
            scmdSOHAfterDelete.CommandText = "delete from SOH_AFTER"
            scmdSalesDelete.CommandText = "delete from SALES"
            scmdSOHBeforeDelete.ExecuteNonQuery()
            scmdSOHAfterDelete.ExecuteNonQuery()
            scmdSalesDelete.ExecuteNonQuery()
        Finally
            DBConnection.Close()
        End Try
        ' SHOPDETAILS is filled after the deletes, so the deletes do not affect what it loads.
        Me.SHOPDETAILSTableAdapter.Fill(Me.DSObdeRa.SHOPDETAILS)
        Me.ApprovalReportViewer.RefreshReport()
    End Sub

    Private Sub mnuViewPreCount_Click(sender As Object, e As EventArgs) Handles mnuViewPreCount.Click
        ' Every view toggle uses the same pattern: AddDocument puts a hidden document back into
        ' dockMain's document area, and a visible one is hidden. Calling the handler twice returns
        ' the document to where it started.
        If docPreCount.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden Then
            dockMain.AddDocument(docPreCount)
        Else
            docPreCount.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden
        End If
    End Sub

    Private Sub mnuViewVariance_Click(sender As Object, e As EventArgs) Handles mnuViewVariance.Click
        If docVar.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden Then
            dockMain.AddDocument(docVar)
        Else
            docVar.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden
        End If

    End Sub

    Private Sub mnuViewShopDetails_Click(sender As Object, e As EventArgs) Handles mnuViewShopDetails.Click
        If docShopDetails.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden Then
            dockMain.AddDocument(docShopDetails)
        Else
            docShopDetails.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden
        End If
    End Sub

    Private Sub mnuViewSOH_Click(sender As Object, e As EventArgs) Handles mnuViewSOH.Click
        If docSOH.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden Then
            dockMain.AddDocument(docSOH)
        Else
            docSOH.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden
        End If
    End Sub

    Private Sub mnuViewZones_Click(sender As Object, e As EventArgs) Handles mnuViewZones.Click
        ' The zone quantity must be set before DocZone opens, because ZoneText may be called next.
        If txtZoneQty.Text = "" Then
            RadMessageBox.Show("Zone quantity not filled in.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            txtZoneQty.Focus()
            Exit Sub
        End If
        If DocZone.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden Then
            dockMain.AddDocument(DocZone)
            ' ZoneText is called only while DocZone holds no controls. If it adds any, later
            ' openings keep them and skip the call, so a new zone quantity will not trigger it
            ' again.
            If DocZone.Controls.Count = 0 Then
                ZoneText()
            End If
        Else
            DocZone.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden
        End If
    End Sub

    Private Sub btnZones_Click(sender As Object, e As EventArgs) Handles btnZones.Click
        ' The zone quantity is checked before the bin quantity, so only one error message appears
        ' per click.
        If txtZoneQty.Text = "" Then
            RadMessageBox.Show("Zone quantity not filled in.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            txtZoneQty.Focus()
            Exit Sub
        ElseIf txtBinQty.Text = "" Then
            RadMessageBox.Show("Bin quantity not filled in.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            txtBinQty.Focus()
            Exit Sub
        End If
        ' ClearBins runs before the toggle. The click hides DocZone if it is already visible, and
        ' the log below is still written in that case.
        ClearBins()
        If DocZone.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden Then
            dockMain.AddDocument(DocZone)
            If DocZone.Controls.Count = 0 Then
                ZoneText()
            End If
        Else
            DocZone.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden
        End If
        ' The log gets four appended lines: a bin-quantity header with the current time, the bin
        ' text, a zone-quantity header, and the zone text. When the file already exists, each line
        ' starts with a newline so it does not run onto the previous content.
        If My.Computer.FileSystem.FileExists(strShopDir & strLogFile) Then
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, System.Environment.NewLine & "#Bin quantity: " & Date.Now, True)
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, System.Environment.NewLine & txtBinQty.Text, True)
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, System.Environment.NewLine & "#Zone quantity: " & Date.Now, True)
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, System.Environment.NewLine & txtZoneQty.Text, True)
        Else
            ' When the file is absent, the first write has no leading newline, so the new file
            ' does not begin with a blank line.
            My.Computer.FileSystem.CreateDirectory(strShopDir)
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, "#Bin quantity: " & Date.Now, True)
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, System.Environment.NewLine & txtBinQty.Text, True)
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, System.Environment.NewLine & "#Zone quantity: " & Date.Now, True)
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, System.Environment.NewLine & txtZoneQty.Text, True)
        End If
    End Sub

    Private Sub mnuViewControl_Click(sender As Object, e As EventArgs) Handles mnuViewControl.Click
        ' Tool windows are reopened with Show rather than AddDocument, so they return as tool
        ' windows and not as documents.
        If toolShopDetails.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden Then
            toolShopDetails.Show()
        Else
            toolShopDetails.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden
        End If
    End Sub

    Private Sub mnuViewSummary_Click(sender As Object, e As EventArgs) Handles mnuViewSummary.Click
        If toolSummary.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden Then
            toolSummary.Show()
        Else
            toolSummary.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden
        End If
    End Sub

    Private Sub mnuViewFinal_Click(sender As Object, e As EventArgs) Handles mnuViewFinal.Click
        If docFinal.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden Then
            dockMain.AddDocument(docFinal)
        Else
            docFinal.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden
        End If
    End Sub

    Private Sub mnuViewReports_Click(sender As Object, e As EventArgs) Handles mnuViewReports.Click
        If docReports.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden Then
            dockMain.AddDocument(docReports)
        Else
            docReports.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden
        End If
    End Sub

    Private Sub btnStatusDownload_Click(sender As Object, e As EventArgs) Handles btnStatusDownload.Click

        If ObdeRaDownloadForm.Visible = True Then
            ObdeRaDownloadForm.Hide()
            ' The main form moves right by half the download form's width when that form hides,
            ' and left by the same amount when it shows. The Double result is converted to Integer
            ' for Point; for a width of 301, 150.5 becomes 150. The move raises LocationChanged,
            ' which places the download form again.
            Me.Location = New Point(Me.Location.X + (ObdeRaDownloadForm.Width / 2), Me.Location.Y)
            btnStatusDownload.Image = My.Resources.arrow_Next_16xLG
            lblStatusInfo.Text = "Ready"
        Else
            ' Showing the download form is shown to the user as waiting for the scanner. Hiding it
            ' sets the status back to Ready.
            ObdeRaDownloadForm.Show()
            Me.Location = New Point(Me.Location.X - (ObdeRaDownloadForm.Width / 2), Me.Location.Y)
            btnStatusDownload.Image = My.Resources.arrow_previous_16xLG
            lblStatusInfo.Text = "Waiting for scanner"
        End If


    End Sub

    Private Sub ObdeRaMainForm_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged
        ' The download form is kept 1 pixel past the main form's right edge, with its top level
        ' with the main form's top.
        ObdeRaDownloadForm.Location = New Point(Me.Location.X + Me.Width + 1, Me.Location.Y)
    End Sub

    Private Sub mnuFileExit_Click(sender As Object, e As EventArgs) Handles mnuFileExit.Click
        ' Any text left in rtxtDownload counts as untransferred downloads. An empty box closes the
        ' form without asking.
        If ObdeRaDownloadForm.rtxtDownload.Text = "" Then
            Me.Close()
        Else
            ' Button2 makes No the default answer. Answering No shows the download form so the
            ' pending text can be seen.
            If RadMessageBox.Show("You still have downloads that haven't been transfered, are you sure you want to exit?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Me.Close()
            Else
                ObdeRaDownloadForm.Show()
            End If
        End If
    End Sub
    'Themes
    Private Sub mnuEditThemesAqua_Click(sender As Object, e As EventArgs) Handles mnuEditThemesAqua.Click
        ' Every theme handler follows one pattern: it copies the menu item's Tag into strTheme and
        ' calls Theme. A new theme entry needs only a Tag and a handler of this shape.
        strTheme = mnuEditThemesAqua.Tag
        Theme()
    End Sub

    Private Sub mnuEditThemesBreeze_Click(sender As Object, e As EventArgs) Handles mnuEditThemesBreeze.Click
        strTheme = mnuEditThemesBreeze.Tag
        Theme()
    End Sub

    Private Sub mnuEditThemesDesert_Click(sender As Object, e As EventArgs) Handles mnuEditThemesDesert.Click
        strTheme = mnuEditThemesDesert.Tag
        Theme()
    End Sub

    Private Sub mnuEditThemesMetro_Click(sender As Object, e As EventArgs) Handles mnuEditThemesMetro.Click
        strTheme = mnuEditThemesMetro.Tag
        Theme()
    End Sub

    Private Sub mnuEditThemesMetroBlue_Click(sender As Object, e As EventArgs) Handles mnuEditThemesMetroBlue.Click
        strTheme = mnuEditThemesMetroBlue.Tag
        Theme()
    End Sub

    Private Sub mnuEditThemesMetroTouch_Click(sender As Object, e As EventArgs) Handles mnuEditThemesMetroTouch.Click
        strTheme = mnuEditThemesMetroTouch.Tag
        Theme()
    End Sub

    Private Sub mnuEditThemesWindows7_Click(sender As Object, e As EventArgs) Handles mnuEditThemesWindows7.Click
        strTheme = mnuEditThemesWindows7.Tag
        Theme()
    End Sub

    Private Sub mnuEditThemesWindows8_Click(sender As Object, e As EventArgs) Handles mnuEditThemesWindows8.Click
        strTheme = mnuEditThemesWindows8.Tag
        Theme()
    End Sub

    Private Sub mnuEditThemesOffice2007Black_Click(sender As Object, e As EventArgs) Handles mnuEditThemesOffice2007Black.Click
        strTheme = mnuEditThemesOffice2007Black.Tag
        Theme()
    End Sub

    Private Sub mnuEditThemesOffice2007Silver_Click(sender As Object, e As EventArgs) Handles mnuEditThemesOffice2007Silver.Click
        strTheme = mnuEditThemesOffice2007Silver.Tag
        Theme()
    End Sub

    Private Sub mnuEditThemesOffice2010Black_Click(sender As Object, e As EventArgs) Handles mnuEditThemesOffice2010Black.Click
        strTheme = mnuEditThemesOffice2010Black.Tag
        Theme()
    End Sub

    Private Sub mnuEditThemesOffice2010Blue_Click(sender As Object, e As EventArgs) Handles mnuEditThemesOffice2010Blue.Click
        strTheme = mnuEditThemesOffice2010Blue.Tag
        Theme()
    End Sub

    Private Sub mnuEditThemesOffice2010Silver_Click(sender As Object, e As EventArgs) Handles mnuEditThemesOffice2010Silver.Click
        strTheme = mnuEditThemesOffice2010Silver.Tag
        Theme()
    End Sub

    Private Sub mnuEditThemesVisualStudio2012Dark_Click(sender As Object, e As EventArgs) Handles mnuEditThemesVisualStudio2012Dark.Click
        strTheme = mnuEditThemesVisualStudio2012Dark.Tag
        Theme()
    End Sub

    Private Sub mnuEditThemesVisualStudio2012Light_Click(sender As Object, e As EventArgs) Handles mnuEditThemesVisualStudio2012Light.Click
        strTheme = mnuEditThemesVisualStudio2012Light.Tag
        Theme()
    End Sub

    Private Sub mnuEditThemesDefault_Click(sender As Object, e As EventArgs) Handles mnuEditThemesDefault.Click
        strTheme = mnuEditThemesDefault.Tag
        Theme()
    End Sub
    'Controls
    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        ' Starting the count is handed to StartTime.
        StartTime()
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' This method has no Handles clause, so it runs only if it is attached at run time.
    ''' </summary>
    Private Sub myButton_Click(sender As Object, e As EventArgs)
#Enable Warning IDE1006 ' Naming Styles
        Dim sqlconnection As New FbConnection(csObdera)
        Dim cmdDatabase0 As New FbCommand()
        ' Both quantity boxes must hold integer text, or CInt raises an exception before any work
        ' is done.
        Dim QtyAsInt As Integer = CInt(txtZoneQty.Text)
        Dim MyBinStr As String = "nothing"
        Dim BinQtyAsInt As Integer = CInt(txtBinQty.Text)
        Dim blnLoop As Boolean = False
        Dim strMissingBin As String = "Nothing"
        Dim intProgress As Integer = 0
        'Stop Check Control
        If blnButBin = True Then
            txtBinQty.Enabled = False
            txtZoneQty.Enabled = False
            btnZones.Enabled = False
            blnButBin = False
        End If

        ' The store code is the shop name joined to today's date text with every "/" removed. It
        ' is stored on every BINS row inserted below.
        strSTCode = Replace((cbxShopName.Text & Date.Now.Date), "/", "")
        sqlconnection.Open()
        Try
            'Clear Store Bins
            cmdDatabase0.Connection = sqlconnection
            ' BINS is emptied before it is rebuilt. A failed delete is reported, and the method
            ' then carries on with the same connection.
            cmdDatabase0.CommandText = "delete from BINS"
            cmdDatabase0.ExecuteNonQuery()
        Catch ex As Exception
            RadMessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

        'Error Cehck
        lblStatusInfo.Text = "Checking for Zone errors"
        prgStatus.Maximum = BinQtyAsInt
        ' Every bin from 1 to BinQtyAsInt must fall inside at least one zone's range. With 10 bins
        ' and zones 1-6 and 7-10, bin 8 misses zone 1 and is found in zone 2. If zone 2 were 8-10,
        ' bin 7 would match no zone and would be reported as missing.
        For I As Integer = 1 To BinQtyAsInt
            intProgress = intProgress + 1
            prgStatus.Value1 = intProgress
            ' DoEvents keeps the progress bar painting during the loop, and it also lets other
            ' queued UI events run in between.
            Application.DoEvents()
            For IQ As Integer = 1 To QtyAsInt
                ' The 1 to 32 zone limit is checked inside the bin loop, so it fires only when the
                ' bin quantity is at least 1. A zone quantity of 0 never reaches this check and
                ' ends in the sequence error instead.
                If QtyAsInt >= 1 And QtyAsInt <= 32 Then
                    Dim intFrom As Integer = CInt(myTextBoxF(IQ).Text)
                    Dim intTo As Integer = CInt(myTextBoxT(IQ).Text)
                    blnLoop = False
                    For IZ As Integer = intFrom To intTo
                        If I = IZ Then
                            blnLoop = True
                            Exit For
                        End If
                        ' strMissingBin takes the current bin only when a range value fails to
                        ' match it. A zone whose from value exceeds its to value never updates it.
                        strMissingBin = CStr(I)
                    Next
                Else
                    RadMessageBox.Show("Zone quantity out of bounds. Zone quantity can be from 1 to 32.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                    txtZoneQty.Focus()
                    lblStatusInfo.Text = "Ready"
                    prgStatus.Maximum = 100
                    prgStatus.Value1 = 0
                    sqlconnection.Close()
                    Exit Sub
                End If
                ' Once a zone contains the bin, the remaining zones are skipped for that bin.
                If blnLoop = True Then
                    Exit For
                End If
            Next
            ' No zone held this bin, so checking stops at the first gap. The connection is closed
            ' and the progress bar reset before leaving, because this exit is outside any Finally.
            If (blnLoop = False) Then
                RadMessageBox.Show("Bin quantity not in sequence, recheck Zone/Bin assignment." & vbNewLine & "Missing Bin: " & strMissingBin, "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                lblStatusInfo.Text = "Ready"
                prgStatus.Maximum = 100
                prgStatus.Value1 = 0
                sqlconnection.Close()
                Exit Sub
            End If
        Next
        'Get Zones
        lblStatusInfo.Text = "Generating Bin Numbers"
        prgStatus.Value1 = 0
        intProgress = 0
        Application.DoEvents()
        Try
            prgStatus.Maximum = QtyAsInt
            ' Zones are numbered from 1 in text-box order, and that index is stored as the zone
            ' code. Overlapping ranges give a bin one row per zone that contains it, because the
            ' check above only requires coverage.
            For iZones As Integer = 1 To QtyAsInt
                intProgress = intProgress + 1
                prgStatus.Value1 = intProgress
                Application.DoEvents()
                Dim intFrom As Integer = CInt(myTextBoxF(iZones).Text)
                Dim intTo As Integer = CInt(myTextBoxT(iZones).Text)
                For IBin As Integer = intFrom To intTo
                    ' Each code is "BIN" plus the bin number zero-padded to six digits: 7 becomes
                    ' BIN000007, 42 becomes BIN000042 and 123456 becomes BIN123456.
                    If IBin < 10 Then MyBinStr = "BIN00000" & IBin
                    If (IBin < 100 And IBin >= 10) Then MyBinStr = "BIN0000" & IBin
                    If (IBin < 1000 And IBin >= 100) Then MyBinStr = "BIN000" & IBin
                    If (IBin < 10000 And IBin >= 1000) Then MyBinStr = "BIN00" & IBin
                    If (IBin < 100000 And IBin >= 10000) Then MyBinStr = "BIN0" & IBin
                    If (IBin < 1000000 And IBin >= 100000) Then MyBinStr = "BIN" & IBin
                    ' Bin 1000000 or above cannot fit in six digits. Exit Sub inside the Try still
                    ' runs Finally, so rows already inserted for earlier bins stay in BINS and
                    ' blnBinState is still set.
                    If IBin >= 1000000 Then
                        RadMessageBox.Show("Bin quantity too high!", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                        lblStatusInfo.Text = "Ready"
                        Exit Sub
                    End If
                    cmdDatabase0.Connection = sqlconnection
                    cmdDatabase0.CommandText = "insert into BINS(BN_STCODE, BN_ZONECODE, BN_BINCODE, BN_DONE) values(@STCODE, @ZONECODE, @BINCODE, '0')"
                    ' The parameters are cleared on each pass because the same command object is
                    ' reused for every insert. Each new row starts with BN_DONE set to '0'.
                    cmdDatabase0.Parameters.Clear()
                    cmdDatabase0.Parameters.AddWithValue("@STCODE", strSTCode)
                    cmdDatabase0.Parameters.AddWithValue("@ZONECODE", CStr(iZones))
                    cmdDatabase0.Parameters.AddWithValue("@BINCODE", MyBinStr)
                    cmdDatabase0.ExecuteNonQuery()
                Next
            Next
        Finally
            ' This cleanup runs on both success and failure. It closes the connection, hides
            ' DocZone, sets blnBinState and resets the progress bar to 0 of 100.
            sqlconnection.Close()
            DocZone.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden
            blnBinState = True
            lblStatusInfo.Text = "Ready"
            prgStatus.Maximum = 100
            prgStatus.Value1 = 0
        End Try
    End Sub

End Class
