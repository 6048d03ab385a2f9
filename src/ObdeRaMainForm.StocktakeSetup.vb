' Handles the stocktake setup screen: choosing a shop, starting the stocktake, recording staff
' stop times, cancelling, and polling the port. Picking a shop name looks up its server, builds
' the dated shop directory and the TRADERSTART, FIRSTTRADERSTART and TRADEREND database paths, and
' rewrites the CSTrader connection string. btnSet_Click relies on those paths and on strServer, so
' a shop must be chosen first; it then checks the inputs, loads the start stock on hand and stops
' the port timer. A log file in the shop directory records each step, and the cancel handler can
' delete that whole directory.
Imports System.Configuration
Imports Telerik.WinControls

Partial Public Class ObdeRaMainForm
    Inherits Telerik.WinControls.UI.ShapedForm

    ''' <summary>
    ''' Records the stop time for the current staff code (strSTCode) in STAFFTIME: it updates the
    ''' row if the code already exists, otherwise it inserts a new one. The connection is opened
    ''' once and closed in whichever Finally block runs.
    ''' </summary>
    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        Dim conn As New FirebirdSql.Data.FirebirdClient.FbConnection(My.Settings.CSObdeRa)
        Dim command As New FirebirdSql.Data.FirebirdClient.FbCommand

        conn.Open()

        ' The stored value is this control's text, so the database receives the current time as
        ' the picker shows it, not a DateTime value.
        dattimStaffStop.Text = DateTime.Now

        btnStop.Enabled = False
        lblStatusInfo.Text = "Setting Time."

        Dim dtTable As DataTable
        ' Finds out whether to update or insert by scanning every STAFFTIME row on the client and
        ' comparing ST_STCODE as a string. Only the first match matters, because that branch exits
        ' the sub.
        dtTable = STAFFTIMETableAdapter.GetData()
        For Each dr As DataRow In dtTable.Rows
            If dr("ST_STCODE").ToString = strSTCode Then
                Try
                    command.Connection = conn
                    command.CommandText = "update STAFFTIME " &
                        "set ST_STOP=@STOP " &
                        "where ST_STCODE=@STCODE"
                    command.Parameters.AddWithValue("@STOP", dattimStaffStop.Text)
                    ' A Nothing staff code is sent as an empty string, so the update matches rows
                    ' whose code is empty.
                    command.Parameters.AddWithValue("@STCODE", If(strSTCode, ""))
                    command.ExecuteNonQuery()
                Finally
                    conn.Close()
                    lblStatusInfo.Text = "Ready"
                    dtTable.Dispose()
                End Try
                ' The update path re-enables the buttons and leaves here, so it never reaches the
                ' insert below. Cleanup already ran in the Finally block above.
                ButtonOn()
                Exit Sub
            End If
        Next
        ' Reached only when no row has this staff code, so each staff code gets at most one row
        ' from this handler.
        Try
            command.Connection = conn
            command.CommandText = "insert into STAFFTIME(ST_STCODE, ST_STOP) " &
                "values(@STCODE, @STOP)"
            command.Parameters.AddWithValue("@STCODE", If(strSTCode, ""))
            command.Parameters.AddWithValue("@STOP", dattimStaffStop.Text)
            command.ExecuteNonQuery()
        Finally
            conn.Close()
        End Try

        ButtonOn()

        lblStatusInfo.Text = "Ready"
        dtTable.Dispose()
    End Sub 'btnStop_Click

    ''' <summary>
    ''' Until a shop name is chosen, changing the start time does nothing, so StartTime never runs
    ''' without a shop context.
    ''' </summary>
    Private Sub dattimStaffStart_ValueChanged(sender As Object, e As EventArgs) Handles dattimStaffStart.ValueChanged
        If cbxShopName.Text = vbNullString Then
            Exit Sub
        End If

        StartTime()
    End Sub 'dattimStaffStart_ValueChanged

    ''' <summary>
    ''' Undoes a started setup: it closes any open stock-on-hand adapter connections and the trader
    ''' connection, turns the buttons back on, and offers to delete the shop's dated stocktake
    ''' directory.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        If SOH_AFTERTableAdapter.Connection.State = ConnectionState.Open Then
            lblStatusInfo.Text = "Connection close."
            ' Lets the form repaint so the status text shows before a close that may block.
            Application.DoEvents()
            SOH_AFTERTableAdapter.Connection.Close()
        End If

        If SOH_BEFORETableAdapter.Connection.State = ConnectionState.Open Then
            lblStatusInfo.Text = "Connection close."
            Application.DoEvents()
            SOH_BEFORETableAdapter.Connection.Close()
        End If

        connTrader.Close()
        ButtonOn()

        If My.Computer.FileSystem.DirectoryExists(strShopDir) = True Then
            If RadMessageBox.Show("Do you want to delete the shop stocktake directory?", "Question",
                MessageBoxButtons.YesNo, Telerik.WinControls.RadMessageIcon.Question,
            Windows.Forms.MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                ' The start, first-start and end database files and the log all live under
                ' strShopDir, so answering Yes removes all of them.
                My.Computer.FileSystem.DeleteDirectory(strShopDir, Microsoft.VisualBasic.FileIO.DeleteDirectoryOption.DeleteAllContents)
            End If
        End If

        lblStatusInfo.Text = "Ready."
    End Sub 'btnCancel_Click

    ''' <summary>
    ''' Starts a stocktake. It checks the inputs in a fixed order and stops at the first one
    ''' missing. It then makes sure the shop directory and log exist, loads the start stock on hand,
    ''' fills the missing-bin list and stops the port timer.
    ''' </summary>
    Private Sub btnSet_Click(sender As Object, e As EventArgs) Handles btnSet.Click
        Dim dtTable As DataTable
        Dim cnt As Integer = 0
        lblStatusInfo.Text = "Checking..."
        ' Only the three listed group names pass; any other text, including an empty one, shows
        ' the message and leaves the sub.
        Select Case cbxShopGroup.Text
            Case "ART"
            Case "DMF"
            Case "Cre@tivity"
            Case Else
                RadMessageBox.Show("Shop group not selected.", "Information",
                           MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Info, Windows.Forms.MessageBoxDefaultButton.Button1)
                cbxShopGroup.Focus()
                lblStatusInfo.Text = "Ready"
                Exit Sub
        End Select

        lblStatusInfo.Text = "Checking..."
        If cbxShopName.Text = vbNullString Then
            RadMessageBox.Show("Shop name not selected.", "Information",
                           MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Info, Windows.Forms.MessageBoxDefaultButton.Button1)
            cbxShopName.Focus()
            lblStatusInfo.Text = "Ready"
            Exit Sub
        ElseIf txtZoneQty.Text = "" Or txtZoneQty.Text = "0" Then
            RadMessageBox.Show("Zone totals not set.", "Information",
                           MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Info, Windows.Forms.MessageBoxDefaultButton.Button1)
            txtZoneQty.Focus()
            lblStatusInfo.Text = "Ready"
            Exit Sub
        ElseIf blnBinState = False Then
            RadMessageBox.Show("Zone bin from to not set.", "Information",
                           MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Info, Windows.Forms.MessageBoxDefaultButton.Button1)
            txtZoneQty.Focus()
            lblStatusInfo.Text = "Ready"
            Exit Sub
        ElseIf txtBinQty.Text = "" Or txtBinQty.Text = "0" Then
            RadMessageBox.Show("Bin totals not set.", "Information",
                           MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Info, Windows.Forms.MessageBoxDefaultButton.Button1)
            txtBinQty.Focus()
            lblStatusInfo.Text = "Ready"
            Exit Sub
        ElseIf strServer = "nothing" Then
            RadMessageBox.Show("Shop server name not found", "Error",
                           MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error, Windows.Forms.MessageBoxDefaultButton.Button1)
        Else
            ' The directory name is the shop name followed by today's date with its slashes
            ' removed. If the date has changed since the shop was picked, the directory and all
            ' three database paths are rebuilt so they point at today's folder.
            If strShopDir <> strStockTakeDir & cbxShopName.Text & Replace(DateTime.Now.Date, "/", "") Then
                strShopDir = strStockTakeDir & cbxShopName.Text & Replace(DateTime.Now.Date, "/", "")
                dbTraderStart = strShopDir & "\TRADERSTART.FDB"
                dbFirstTraderStart = strShopDir & "\FIRSTTRADERSTART.FDB"
                dbTraderEnd = strShopDir & "\TRADEREND.FDB"
            End If

            If My.Computer.FileSystem.DirectoryExists(strShopDir) = False Then
                My.Computer.FileSystem.CreateDirectory(strShopDir)
            End If

            ' The log line starts with a newline only when the file already exists, so a new log
            ' does not begin with a blank line.
            If My.Computer.FileSystem.FileExists(strShopDir & strLogFile) Then
                My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile,
                                        Environment.NewLine & "#Stocktake Started: " & CStr(DateTime.Now), True)
            Else
                My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile,
                                        "#Stocktake Started: " & CStr(DateTime.Now), True)
            End If

            ' Shows the error icon on the bin cancel button before the long load, and DoEvents
            ' repaints it right away.
            btnBinCancel.Image = My.Resources.Error_16x16
            Application.DoEvents()
            Try
                ButtonOff()
                ' The call order matters: buttons off, staff code, then open, then load the start
                ' stock on hand. The download form's transfer button stays disabled until the
                ' Finally block runs.
                STCode()
                lblStatusInfo.Text = "Start stock on hand loading."
                ObdeRaDownloadForm.btnTransfer.Enabled = False
                TraderStartOpen()
                TraderStartLoad()
                ' The confirmation box is shown only when not in remote mode.
                If blnRemote = False Then
                    RadMessageBox.Show("Start stock on hand created.", "Information",
                               MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Info, Windows.Forms.MessageBoxDefaultButton.Button1)
                End If

            Catch ex As Exception
                ButtonOn()

                If My.Computer.FileSystem.FileExists(strShopDir & strLogFile) Then
                    My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, Environment.NewLine & "[ERROR]#Start soh loading: " & CStr(DateTime.Now), True)
                    My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, Environment.NewLine & ex.ToString, True)
                Else
                    ' If the log file is missing, the directory is recreated before writing, in
                    ' case it was removed during the load.
                    My.Computer.FileSystem.CreateDirectory(strShopDir)
                    My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, Environment.NewLine & "[ERROR]#Start soh loading: " & CStr(DateTime.Now), True)
                    My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, Environment.NewLine & ex.ToString, True)
                End If

                RadMessageBox.Show(ex.ToString, "Error",
                           MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error, Windows.Forms.MessageBoxDefaultButton.Button1)
                ' A failed load is not logged as created, and the port timer keeps running.
                Exit Sub
            Finally
                ' Runs on success and on failure, so the download form's transfer button is always
                ' re-enabled.
                ObdeRaDownloadForm.btnTransfer.Enabled = True
            End Try

            ' The bin list is filled only while it holds at most one item, so a repeat Set does
            ' not add the bins again. In that case cnt stays 0, and the summary box shows 0.
            If cbxSummaryMisBin.Items.Count <= 1 Then
                dtTable = BINSTableAdapter.GetData
                For Each dr As DataRow In dtTable.Rows
                    cbxSummaryMisBin.Items.Add(CStr(dr("BN_BINCODE")))
                    cnt += 1
                Next
                dtTable.Dispose()
            End If

            txtSummaryMisBin.Text = cnt

            lblStatusInfo.Text = "Ready"

            If My.Computer.FileSystem.FileExists(strShopDir & strLogFile) Then
                My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile,
                                                Environment.NewLine & "#Start soh created: " & CStr(DateTime.Now), True)
            Else
                My.Computer.FileSystem.CreateDirectory(strShopDir)
                My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile,
                                                Environment.NewLine & "#Start soh created: " & CStr(DateTime.Now), True)
            End If

            ' The port timer is stopped only here, after a successful load. Until then,
            ' TimerPort_Tick keeps calling Port().
            TimerPort.Stop()
        End If
    End Sub 'btnSet_Click

    ''' <summary>
    ''' Fills the shop list on first use from SHOPDETAILS, taking only rows whose SD_ACTIVE text is
    ''' "1". Once the list has more than one item, later clicks leave it unchanged.
    ''' </summary>
    Private Sub cbxShopName_Click(sender As Object, e As EventArgs) Handles cbxShopName.Click
        lblStatusInfo.Text = "Changing Shopname."

        If cbxShopName.Items.Count <= 1 Then
            Dim dtTable As DataTable
            dtTable = SHOPDETAILSTableAdapter.GetData
            For Each dr As DataRow In dtTable.Rows
                If CStr(dr("SD_ACTIVE")) = "1" Then
                    cbxShopName.Items.Add(CStr(dr("SD_NAME")))
                End If
            Next
            dtTable.Dispose()
        End If

        lblStatusInfo.Text = "Ready"
    End Sub 'cbxShopName_Click

    ''' <summary>
    ''' Reacts to every change of the shop name. It chooses the test or shop database location,
    ''' looks up the shop's server, rebuilds the directory and database paths, logs them and
    ''' rewrites the CSTrader connection string.
    ''' </summary>
    Private Sub cbxShopName_TextChanged(sender As Object, e As EventArgs) Handles cbxShopName.TextChanged
        If cbxShopName.Text = "Test" Then
            dbLoc = dbTestLoc
        Else
            dbLoc = dbShopLoc
        End If

        Dim dtTable As DataTable
        dtTable = SHOPDETAILSTableAdapter.GetData()
        ' Stops at the first row whose name matches and has a server name. If no row matches,
        ' strServer keeps its previous value.
        For Each dr As DataRow In dtTable.Rows
            If cbxShopName.Text = CStr(dr("SD_NAME")) Then
                If Not IsDBNull(dr("SD_SERVERNAME")) Then
                    strServer = CStr(dr("SD_SERVERNAME"))
                    Exit For

                Else
                    ' This branch is reached only when SD_SERVERNAME is DBNull, so the test is
                    ' always true here. The user is sent to the shop details grid to fill in the
                    ' server, and the sub exits before any paths or the connection string change.
                    If IsDBNull(dr("SD_SERVERNAME")) Or dr("SD_SERVERNAME").ToString = ControlChars.Quote Then
                        RadMessageBox.Show("Server name not found in database. Please check shop database", "Error",
                                   MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error, Windows.Forms.MessageBoxDefaultButton.Button1)

                        SHOPDETAILSTableAdapter.Fill(DSObdeRa.SHOPDETAILS)

                        If docShopDetails.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden Then
                            dockMain.AddDocument(docShopDetails)
                        End If
                        docShopDetails.Select()

                        grdShopDetails.ClearSelection()
                        grdShopDetails.SelectionMode = Telerik.WinControls.UI.GridViewSelectionMode.CellSelect

                        For i As Integer = 0 To grdShopDetails.RowCount - 1
                            ' The grid row is matched without regard to case, unlike the exact
                            ' match used against the table above. Moving the binding source and
                            ' selecting the SD_SERVERNAME cell puts the cursor on the field that
                            ' needs editing.
                            If grdShopDetails.Rows(i).Cells("SD_NAME").Value.ToString.ToUpper.Equals(cbxShopName.Text.ToUpper) Then
                                SHOPDETAILSBindingSource.Position = i
                                grdShopDetails.Rows(i).Cells("SD_SERVERNAME").IsSelected = True
                                grdShopDetails.TableElement.ScrollToRow(i)
                                Exit For
                            End If
                        Next

                        Exit Sub
                    End If
                End If
            End If
        Next
        dtTable.Dispose()

        ' The paths are set from the name every time the text changes, even when that directory
        ' has no log yet; btnSet_Click later checks them against today's date again.
        strShopDir = strStockTakeDir & cbxShopName.Text & Replace(DateTime.Now.Date, "/", "")
        dbTraderStart = strShopDir & "\TRADERSTART.FDB"
        dbFirstTraderStart = strShopDir & "\FIRSTTRADERSTART.FDB"
        dbTraderEnd = strShopDir & "\TRADEREND.FDB"

        If My.Computer.FileSystem.FileExists(strShopDir & strLogFile) Then
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile,
                                    Environment.NewLine & "#Shop name: " & CStr(DateTime.Now), True)
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile,
                                    Environment.NewLine & cbxShopName.Text, True)
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile,
                                               Environment.NewLine & "#Shop dir set: " & CStr(DateTime.Now), True)
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile,
                                               Environment.NewLine & "#Trader start set: " & CStr(DateTime.Now), True)
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile,
                                              Environment.NewLine & "#Trader start first set: " & CStr(DateTime.Now), True)
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile,
                                          Environment.NewLine & "#Trader end set: " & CStr(DateTime.Now), True)
        Else
            ' If there is no log, the directory is created first, so the log writes that follow
            ' have somewhere to go.
            My.Computer.FileSystem.CreateDirectory(strShopDir)
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile,
                                         "#Shop name: " & CStr(DateTime.Now), True)
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile,
                                    Environment.NewLine & cbxShopName.Text, True)
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile,
                                               Environment.NewLine & "#Shop dir set: " & CStr(DateTime.Now), True)
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile,
                                               Environment.NewLine & "#Trader start set: " & CStr(DateTime.Now), True)
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile,
                                              Environment.NewLine & "#Trader start first set: " & CStr(DateTime.Now), True)
            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile,
                                          Environment.NewLine & "#Trader end set: " & CStr(DateTime.Now), True)
        End If

        ' The catalog is the server name joined directly to dbLoc, so any separator between them
        ' must already be part of one of those values. The test shop uses dbTestLoc and every
        ' other shop uses dbShopLoc.
        config.ConnectionStrings.ConnectionStrings("ObdeRa.My.MySettings.CSTrader").ConnectionString =
        "character set=WIN1251;data source=localhost;initial catalog=" & strServer & dbLoc &
            ";user id=SYSDBA;password=<password>;Pooling=false;Server Type=1"

        ' Saves the config object so the new trader connection string is written out before any
        ' later trader connection is made.
        config.Save()
        ConfigurationManager.RefreshSection("CSTrader")

        ' The remote and trading switches are only ever enabled here, once a non-empty shop name
        ' is in place.
        If cbxShopName.Text <> vbNullString Then
            tswRemote.Enabled = True
            tswTrading.Enabled = True
        End If
    End Sub 'cbxShopName_TextChanged

    ''' <summary>
    ''' Clicking the status label, a timer tick and the Edit menu item all run the same Port()
    ''' routine.
    ''' </summary>
    Private Sub lblStatusPort_Click(sender As Object, e As EventArgs) Handles lblStatusPort.Click
        Port()
    End Sub 'lblStatusPort_Click

    ''' <summary>
    ''' Fires until btnSet_Click stops the timer after a successful start load.
    ''' </summary>
    Private Sub TimerPort_Tick(sender As Object, e As EventArgs) Handles TimerPort.Tick
        Port()
    End Sub 'TimerPort_Tick

    Private Sub mnuEditPort_Click(sender As Object, e As EventArgs) Handles mnuEditPort.Click
        Port()
    End Sub 'mnuEditPort_Click

    Private Sub mnuEditDataReader_Click(sender As Object, e As EventArgs) Handles mnuEditDataReader.Click
        DataReader()
    End Sub 'mnuEditDataReader_Click
End Class
