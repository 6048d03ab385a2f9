' Moves stock-on-hand snapshots for the shop chosen in cbxShopName between that shop's Firebird
' trader database, an FTP folder named after the shop, and the local ObdeRa database, and it also
' clears alien codes from the counted zones. The upload handler makes a local copy of the shop
' database for the start or end phase and exports its products as pipe-separated lines to a file
' named by date and phase. It then sends that file to the shop's FTP folder and deletes the local
' file. The download handler fetches the first file listed in that folder and deletes it from the
' server. It then loads the lines into the before or after grid, by whether the path contains
' "start", and saves them through the SOH_BEFORE or SOH_AFTER table adapter. The alien handler
' subtracts each alien row's quantity from its bin's rows, saves ZONES, deletes the alien rows in
' the database and refills the grid.
Imports FirebirdSql.Data.FirebirdClient
Imports System.Net
Imports System.IO
Imports Telerik.WinControls

Partial Public Class ObdeRaMainForm
    Inherits Telerik.WinControls.UI.ShapedForm

    ''' <summary>
    ''' Runs only when a shop is named and the user confirms. Every refusal or cancel along the way
    ''' leaves through Exit Sub, which also skips the local file cleanup at the end. The work has
    ''' three stages: make sure a local copy of the shop database exists for the chosen phase, read
    ''' its products twice (once to count, once to write), then upload the written file.
    ''' </summary>
    Private Sub mnuFileUploadStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileUploadStock.Click
        Dim cn As FirebirdSql.Data.FirebirdClient.FbConnection
        Dim cmd As FirebirdSql.Data.FirebirdClient.FbCommand
        Dim dr As FirebirdSql.Data.FirebirdClient.FbDataReader

        Dim strSQL As String
        Dim strConn As String
        Dim strPmProductCode As String
        Dim strPmDescription As String
        Dim strPxcColour As String
        Dim strPxsSize As String
        Dim strAliasCode As String
        Dim strPlQtyOnHand As String
        Dim strPmCostPrice As String
        ' intCountRows is filled by the counting pass. intCount starts one above it and drops by
        ' one per row read, so the status label counts down from the row total to 1.
        Dim intCount As Integer
        Dim intCountRows As Integer

        If cbxShopName.Text <> "" Then
            If RadMessageBox.Show("Do you want to upload stock for " & cbxShopName.Text & " ?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Question) = DialogResult.Yes Then

                lblStatusInfo.Text = "Create remote name."
                Application.DoEvents()

                ' The name is today's date as text with slashes and dashes removed. With a
                ' dd/MM/yyyy culture format, for example, this leaves eight digits and no
                ' separators. The exact digits follow the current culture's short date format.
                strRemoteFile = Replace(Date.Now.Date, "/", "")
                strRemoteFile = Replace(strRemoteFile, "-", "")

                ' The answer fixes the phase. The "start" or "end" suffix later picks the local
                ' database copy and the connection string, and on download it picks the grid and
                ' table that receive the lines.
                If RadMessageBox.Show("Is this the start upload", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Question) = DialogResult.Yes Then
                    strRemoteFile = strRemoteFile & "start"
                Else
                    strRemoteFile = strRemoteFile & "end"
                End If

                ' strRemoteFTPFile keeps the bare name used on the FTP server, while strRemoteFile
                ' is turned into the full local path below.
                strRemoteFTPFile = strRemoteFile

                strRemoteFileDir = strDocFolder & "\ObdeRa\Remote\Upload"
                If My.Computer.FileSystem.DirectoryExists(strRemoteFileDir) = False Then
                    My.Computer.FileSystem.CreateDirectory(strRemoteFileDir)
                End If

                strRemoteFileDir = strDocFolder & "\ObdeRa\Remote\Upload" & "\" & cbxShopName.Text
                If My.Computer.FileSystem.DirectoryExists(strRemoteFileDir) = False Then
                    My.Computer.FileSystem.CreateDirectory(strRemoteFileDir)
                End If


                strRemoteFile = strRemoteFileDir & "\" & strRemoteFile

                ' strRemoteFileDir ends as the shared Remote folder with a trailing backslash, the
                ' same value the download handler leaves behind.
                strRemoteFileDir = strDocFolder & "\ObdeRa\Remote" & "\"

                lblStatusInfo.Text = "Ready."

                ' A shop named exactly "Test" reads from dbTestLoc. Every other shop name reads
                ' from dbShopLoc, both joined onto strServer.
                If cbxShopName.Text = "Test" Then
                    dbLoc = dbTestLoc
                Else
                    dbLoc = dbShopLoc
                End If

                If strRemoteFile.Contains("start") Then

                    ' The local start copy is made only when it does not exist yet, so a second
                    ' start upload reuses the first copy instead of taking a fresh one from the
                    ' server.
                    If My.Computer.FileSystem.FileExists(dbTraderStart) = False Then
                        If My.Computer.FileSystem.FileExists(strServer & dbLoc) Then
                            lblStatusInfo.Text = "Backup database to local pc."

                            Dim dirName As String = IO.Path.GetDirectoryName(dbTraderStart)
                            If My.Computer.FileSystem.DirectoryExists(dirName) = False Then
                                My.Computer.FileSystem.CreateDirectory(dirName)
                            End If

                            ' This copy shows the standard progress dialog, and cancelling it
                            ' throws instead of returning quietly.
                            My.Computer.FileSystem.CopyFile(strServer & dbLoc, dbTraderStart, FileIO.UIOption.AllDialogs, FileIO.UICancelOption.ThrowException)
                            lblStatusInfo.Text = "Shop start database transfer completed."
                            Application.DoEvents()
                        Else
                            ' When the server file is missing, the user may pick a trader database
                            ' by hand. The filter only offers a file named trader plus dbGroup
                            ' with the .fdb extension.
                            If RadMessageBox.Show("Integrity database not found on server." & vbCrLf & "Do you want to select the file?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                                OFD = New OpenFileDialog
                                OFD.Title = "Select the Trader database"
                                OFD.CheckFileExists = True
                                OFD.InitialDirectory = "c:\"
                                OFD.Filter = "Trader Database|" & "trader" & dbGroup & ".fdb"
                                If OFD.ShowDialog = DialogResult.OK Then
                                    dbTrader = OFD.FileName

                                    If My.Computer.FileSystem.FileExists(dbTrader) Then
                                        lblStatusInfo.Text = "Copy database to local pc."
                                        My.Computer.FileSystem.CopyFile(dbTrader, dbTraderStart, FileIO.UIOption.AllDialogs, FileIO.UICancelOption.ThrowException)
                                        lblStatusInfo.Text = "Shop database transfer completed."
                                        Application.DoEvents()
                                    Else
                                        RadMessageBox.Show("Integrity database not found on server.", "Error", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                                        Exit Sub
                                    End If
                                Else
                                    Exit Sub
                                End If
                            Else
                                Exit Sub
                            End If
                        End If
                    End If

                Else

                    ' The end phase mirrors the start phase against dbTraderEnd, again copying
                    ' only when no local end copy exists.
                    If My.Computer.FileSystem.FileExists(dbTraderEnd) = False Then
                        If My.Computer.FileSystem.FileExists(strServer & dbLoc) Then
                            lblStatusInfo.Text = "Backup database to local pc."
                            ' Unlike the start branch, this copy shows no progress dialog and
                            ' overwrites an existing target.
                            System.IO.File.Copy(strServer & dbLoc, dbTraderEnd, True)
                            lblStatusInfo.Text = "Shop end database transfer completed."
                            Application.DoEvents()
                        Else
                            If RadMessageBox.Show("Integrity database not found on server." & vbCrLf & "Do you want to select the file?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                                OFD = New OpenFileDialog
                                OFD.Title = "Select the Trader database"
                                OFD.CheckFileExists = True
                                OFD.InitialDirectory = "c:\"
                                OFD.Filter = "Trader Database|" & "trader" & dbGroup & ".fdb"
                                If OFD.ShowDialog = DialogResult.OK Then
                                    dbTrader = OFD.FileName

                                    If My.Computer.FileSystem.FileExists(dbTrader) Then
                                        lblStatusInfo.Text = "Copy database to local pc."
                                        My.Computer.FileSystem.CopyFile(dbTrader, dbTraderEnd, FileIO.UIOption.AllDialogs, FileIO.UICancelOption.ThrowException)
                                        lblStatusInfo.Text = "Shop database transfer completed."
                                        Application.DoEvents()
                                    Else
                                        RadMessageBox.Show("Integrity database not found on server.", "Error", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                                        Exit Sub
                                    End If
                                Else
                                    Exit Sub
                                End If
                            Else
                                Exit Sub
                            End If
                        End If
                    End If

                End If

                ' Any file left from an earlier run with the same name is removed first, because
                ' every write below appends.
                If My.Computer.FileSystem.FileExists(strRemoteFile) = True Then
                    My.Computer.FileSystem.DeleteFile(strRemoteFile)
                End If

                cn = New FbConnection
                cmd = New FbCommand

                lblStatusInfo.Text = "Loading trader database."
                Application.DoEvents()

                ' The connection opens the local copy for the current phase through the embedded
                ' server type (Server Type=1), with pooling off.
                If strRemoteFile.Contains("start") Then
                    strConn = "character set=WIN1251;data source=" & "localhost" & ";initial catalog=" & dbTraderStart & ";user id=" & "SYSDBA" & ";password=" & "masterkey" & ";Pooling=false;Server Type=1"
                Else
                    strConn = "character set=WIN1251;data source=" & "localhost" & ";initial catalog=" & dbTraderEnd & ";user id=" & "SYSDBA" & ";password=" & "masterkey" & ";Pooling=false;Server Type=1"
                End If

                lblStatusInfo.Text = "Loading trader database."
                Application.DoEvents()

                ' A new load first empties the SOH_BEFORE table when the before grid has rows,
                ' then refills the table so the grid shows it empty. SOH_AFTER is not touched
                ' here.
                If Me.grdSOHBefore.Rows.Count <> 0 Then
                    Dim cnClear = New FbConnection
                    cnClear.ConnectionString = My.Settings.CSObdeRa
                    cnClear.Open()
                    Try
                        Dim cmdClear = New FbCommand
                        cmdClear.Connection = cnClear
                        cmdClear.CommandText = "delete from SOH_BEFORE"
                        cmdClear.ExecuteNonQuery()
                    Finally
                        cnClear.Close()
                    End Try

                    Me.SOH_BEFORETableAdapter.Fill(Me.DSObdeRa.SOH_BEFORE)
                End If

                cn.ConnectionString = strConn
                cn.Open()
                ' The left joins expand each product into one row per colour and size combination.
                ' Its alias and ledger quantity are matched on those same codes and on the store
                ' id from INSTALL, and products with status 3 or 4 are left out. Colour, size,
                ' alias and quantity carry a leading space when present and become an empty string
                ' or 0 when missing. Rows are sorted by product code, cost price and colour.
                strSQL = "select PM_PRODUCTCODE, " &
                         "PM_DESCRIPTION, " &
                         "PM_CURRENTCOSTPRICE, " &
                         "coalesce(' ' || PXC_COLOUR_DESCRIPTION, '') as COLOUR, " &
                         "coalesce(' ' || PXS_SIZE_DESCRIPTION, '') as DESCRIPTION, " &
                         "coalesce(' ' || PA_ALIASCODE, '') as ALIAS_CODE, " &
                         "coalesce(' ' || PL_QTYONHAND, 0) as SOH " &
                         "from PRODUCTS " &
                         "left outer join PRODUCT_COLOUR on (PXC_PRODUCTCODE=PM_PRODUCTCODE) " &
                         "left outer join PRODUCT_SIZE on (PXS_PRODUCTCODE=PM_PRODUCTCODE) " &
                         "left outer join PRODUCT_ALIAS on (PA_PRODUCTCODE=PM_PRODUCTCODE and PA_SUBTYPE1=coalesce(PXC_COLOURCODE, '') and PA_SUBTYPE2=coalesce(PXS_SIZECODE, '')) " &
                         "left outer join PRODUCT_LEDGER on (PL_STORE_ID=(select IN_STORE_ID from INSTALL) and PL_PRODUCTCODE=PM_PRODUCTCODE and PL_SUBTYPE1=coalesce(PXC_COLOURCODE, '') and PL_SUBTYPE2=coalesce(PXS_SIZECODE, '')) " &
                         "where (pm_status_id <> 4) and (pm_status_id <> 3) " &
                         "order by 1, 3, 4"


                cmd.Connection = cn
                cmd.CommandText = strSQL

                ' This first pass only counts rows so the progress bar maximum is known before
                ' anything is written. The query runs a second time below for the data.
                dr = cmd.ExecuteReader

                Do While dr.Read
                    intCountRows = intCountRows + 1
                Loop

                dr.Close()
                prgStatus.Maximum = intCountRows
                prgStatus.Value1 = 0
                intCount = intCountRows + 1

                dr = cmd.ExecuteReader

                Dim blnFirstLine As Boolean = True
                Do While dr.Read

                    strPmProductCode = dr.GetString(0)
                    strPmDescription = dr.GetString(1)

                    ' A cost price read as an empty string is written as 0.
                    If dr.GetString(2) <> "" Then
                        strPmCostPrice = dr.GetString(2)
                    Else
                        strPmCostPrice = "0"
                    End If

                    strPxcColour = dr.GetString(3)
                    strPxsSize = dr.GetString(4)
                    strAliasCode = dr.GetString(5)
                    ' The alias already carries the leading space from the query, so a stored
                    ' alias of 25 characters reaches length 26 here and is skipped. Skipped rows
                    ' go to the shop log instead of the export file, and they still advance the
                    ' counter and the progress bar.
                    If strAliasCode.Length >= 26 Then
                        intCount = intCount - 1
                        lblStatusInfo.Text = intCount & " " & "Code skipped incorrect length."
                        prgStatus.Value1 = prgStatus.Value1 + 1
                        Application.DoEvents()
                        ' Both branches append. The first adds a line break before the heading
                        ' only when the log file already exists, so a new log starts without a
                        ' blank line.
                        If My.Computer.FileSystem.FileExists(strShopDir & strLogFile) = True Then
                            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, Environment.NewLine & "#TraderStartLoad - Alias more than 25 characters", True)
                            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, Environment.NewLine & strAliasCode, True)
                        Else
                            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, "#TraderStartLoad - Alias more than 25 characters", True)
                            My.Computer.FileSystem.WriteAllText(strShopDir & strLogFile, Environment.NewLine & strAliasCode, True)
                        End If

                    Else
                        ' This strips the decimal part of values like " 12.000", giving " 12".
                        ' Everything from the last dot is removed, and the leading space stays. A
                        ' value with a fraction, such as " 3.050", or none, such as 0, passes
                        ' unchanged.
                        If dr.GetString(6).TrimEnd("0"c).EndsWith(".") Then
                            strPlQtyOnHand = dr.GetString(6).Remove(dr.GetString(6).LastIndexOf("."c))
                        Else
                            strPlQtyOnHand = dr.GetString(6)
                        End If

                        If IsDBNull(strPlQtyOnHand) = True Or IsNothing(strPlQtyOnHand) = True Then
                            strPlQtyOnHand = "0"
                        End If

                        Try
                            ' The first written line has no line break in front and each later one
                            ' is prefixed with one, so the file ends without a trailing newline.
                            ' Fields are joined with | in the order code, description, cost price,
                            ' colour, size, alias and quantity, the positions the download handler
                            ' splits on.
                            If blnFirstLine = True Then
                                My.Computer.FileSystem.WriteAllText(strRemoteFile, strPmProductCode & "|" & strPmDescription & "|" & strPmCostPrice & "|" & strPxcColour & "|" & strPxsSize & "|" & strAliasCode & "|" & strPlQtyOnHand, True)
                                blnFirstLine = False
                            Else
                                My.Computer.FileSystem.WriteAllText(strRemoteFile, Environment.NewLine & strPmProductCode & "|" & strPmDescription & "|" & strPmCostPrice & "|" & strPxcColour & "|" & strPxsSize & "|" & strAliasCode & "|" & strPlQtyOnHand, True)
                                blnFirstLine = False
                            End If

                        Catch ex As Exception
                            ' A failed write is reported with the row's values and the loop goes
                            ' on with the next row, so the exported file can lack lines.
                            RadMessageBox.Show("Errors where detected in this line:" & vbCrLf & strPmProductCode & " - " & strPmDescription & " - " & strPmCostPrice & " - " & strPxcColour & " - " & strPxsSize & " - " & strAliasCode & " - " & strPlQtyOnHand & vbCrLf & ex.ToString(), "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                        End Try

                        intCount = intCount - 1
                        lblStatusInfo.Text = intCount & " " & "Loading trader database."
                        prgStatus.Value1 = prgStatus.Value1 + 1
                        Application.DoEvents()

                    End If

                Loop

                ' After the export the progress bar goes back to a 0 to 100 range.
                prgStatus.Maximum = 100
                prgStatus.Value1 = 0
                dr.Close()

                cn.Close()

                lblStatusInfo.Text = "Prepearing to upload file..."

                ' The target is the shop's folder on the FTP server plus the bare date-and-phase
                ' name, so the download handler can tell the phase from the file name.
                FtpFile = strRemoteFTPFile
                FileDir = strRemoteFile
                FtpUser = strFTPUser
                FtpPassw = strFTPPass
                FtpServer = "ftp://files.stockhost.example/stocktake/" & cbxShopName.Text & "/"

                UploadFile(FileDir, FtpServer & FtpFile, FtpUser, FtpPassw)

                RadMessageBox.Show("Stock upload completed.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info)

            Else
                Exit Sub
            End If
        Else
            RadMessageBox.Show("No shop selected, please select a shop.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info)
            cbxShopName.Focus()
        End If

        ' The exported file is deleted after the upload. This check also runs when no shop was
        ' selected, and then strRemoteFile holds whatever value it had before.
        If My.Computer.FileSystem.FileExists(strRemoteFile) = True Then
            My.Computer.FileSystem.DeleteFile(strRemoteFile)
        End If

        lblStatusInfo.Text = "Ready."
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Takes the first name listed in the shop's FTP folder, downloads that file into a per-shop
    ''' Download folder, deletes it from the server and loads its lines into the before or after
    ''' grid. Because the server copy is deleted right after the download, a later run picks up the
    ''' next file in the listing, or reports an error when none is left.
    ''' </summary>
    Private Sub mnuFileDownloadStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileDownloadStock.Click

        If cbxShopName.Text <> "" Then
            If RadMessageBox.Show("Do you want to download stock for " & cbxShopName.Text & " ?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Question) = DialogResult.Yes Then

                strRemoteFileDir = strDocFolder & "\ObdeRa\Remote\Download"
                If My.Computer.FileSystem.DirectoryExists(strRemoteFileDir) = False Then
                    My.Computer.FileSystem.CreateDirectory(strRemoteFileDir)
                End If

                strRemoteFileDir = strDocFolder & "\ObdeRa\Remote\Download" & "\" & cbxShopName.Text
                If My.Computer.FileSystem.DirectoryExists(strRemoteFileDir) = False Then
                    My.Computer.FileSystem.CreateDirectory(strRemoteFileDir)
                End If

                Dim request As FtpWebRequest = DirectCast(WebRequest.Create("ftp://files.stockhost.example/stocktake/" & cbxShopName.Text & "/"), FtpWebRequest)
                Dim client As New System.Net.WebClient
                Dim downDir As String = strRemoteFileDir

                request.Credentials = New NetworkCredential(strFTPUser, strFTPPass)
                ' ListDirectory returns one name per line and only the first line is read, so when
                ' several files are waiting, only the first one listed is handled in this run.
                request.Method = WebRequestMethods.Ftp.ListDirectory

                Dim reader As New StreamReader(request.GetResponse().GetResponseStream)
                Dim strStockFile As String = reader.ReadLine

                lblStatusInfo.Text = "Downloading stock file."
                Application.DoEvents()

                Try
                    ' The file name comes from the server, so it is resolved and must land inside
                    ' the shop's download folder; names with ".." or a rooted path are refused.
                    ' The trailing separator, the one Path.Combine joins with, stops a sibling
                    ' folder whose name merely starts the same, such as "Shop2" beside "Shop",
                    ' from passing.
                    Dim downRoot As String = Path.GetFullPath(downDir).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
                    Dim downPath As String = Path.GetFullPath(Path.Combine(downDir, strStockFile))
                    If Not downPath.StartsWith(downRoot, StringComparison.OrdinalIgnoreCase) Then
                        RadMessageBox.Show("Unable to download file " & strStockFile)
                        Exit Sub
                    End If
                    ' The file is saved under the same name in the shop's download folder. Any
                    ' failure here shows the error and leaves before the server copy is deleted.
                    client.Credentials = New NetworkCredential(strFTPUser, strFTPPass)
                    client.DownloadFile("ftp://files.stockhost.example/stocktake/" & cbxShopName.Text & "/" & strStockFile, downDir & "\" & strStockFile)
                Catch ex As Exception
                    RadMessageBox.Show("Unable to download file " & ex.ToString)
                    Exit Sub
                End Try

                lblStatusInfo.Text = "Deleting stock file from FTP."
                Application.DoEvents()

                ' The server copy is deleted only after a successful download, so each uploaded
                ' file is consumed once. If the delete fails, the method stops before loading,
                ' even though the file is already on disk.
                Try
                    Dim serverFile As String = "ftp://files.stockhost.example/stocktake/" & cbxShopName.Text & "/" & strStockFile
                    Dim requestFtp As FtpWebRequest
                    requestFtp = DirectCast(WebRequest.Create(serverFile), FtpWebRequest)

                    requestFtp.Credentials = New NetworkCredential(strFTPUser, strFTPPass)
                    requestFtp.Method = WebRequestMethods.Ftp.DeleteFile

                    Dim responseFtp As FtpWebResponse = DirectCast(requestFtp.GetResponse, FtpWebResponse)
                    requestFtp = Nothing
                Catch ex As Exception
                    RadMessageBox.Show("Unable to delete file " & ex.ToString)
                    Exit Sub
                End Try

                lblStatusInfo.Text = "Download complete, loading stock file."
                Application.DoEvents()

                ' The listing request is aborted only now, and the web client is disposed after
                ' both transfers are done.
                request.Abort()
                client.Dispose()


                ' The field variables start as the text "Nothing", so an error before the first
                ' line is parsed still shows values in the error message below.
                Dim strDbPmProductCode As String = "Nothing"
                Dim strDbPxcColour As String = "Nothing"
                Dim strDbPxsSize As String = "Nothing"
                Dim strDbPmDescription As String = "Nothing"
                Dim strDbAliasCode As String = "Nothing"
                Dim strDbPlQtyOnHand As String = "Nothing"
                Dim strDbPmCostPrice As String = "Nothing"
                Dim myStreamReader As StreamReader = New StreamReader(downDir & "\" & strStockFile)
                Dim strStreamInput As String = ""
                Dim intLineCounter As Integer = 0

                ' The stock-on-hand document is docked again if it was hidden, then brought to the
                ' front so the loaded grid is visible.
                If Me.docSOH.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden Then
                    Me.dockMain.AddDocument(Me.docSOH)
                End If

                Me.docSOH.Select()

                Try
                    If My.Computer.FileSystem.FileExists(downDir & "\" & strStockFile) = True Then

                        ' The whole local path is tested, not just the file name. The start or end
                        ' suffix from the upload picks between the before grid and table and the
                        ' after grid and table.
                        If (downDir & "\" & strStockFile).Contains("start") Then

                            ' Reading stops at the first empty line or at the end of the file,
                            ' because Nothing compares equal to an empty string in Visual Basic.
                            strStreamInput = myStreamReader.ReadLine

                            Do While strStreamInput <> ""
                                ' Each line needs at least seven |-separated fields, and a shorter
                                ' line throws to the outer handler. The seven values go into the
                                ' grid in the same positional order as they appear in the file.
                                Dim arraySOH As String() = strStreamInput.Split("|"c)
                                strDbPmProductCode = arraySOH(0)
                                strDbPxcColour = arraySOH(1)
                                strDbPmCostPrice = arraySOH(2)
                                strDbPxsSize = arraySOH(3)
                                strDbPmDescription = arraySOH(4)
                                strDbAliasCode = arraySOH(5)
                                strDbPlQtyOnHand = arraySOH(6)

                                ' Rows without an alias are left out. An alias written by the
                                ' upload carries a leading space, so any row that had an alias
                                ' passes this test.
                                If strDbAliasCode <> "" Then
                                    Me.grdSOHBefore.Rows.Add(strDbPmProductCode, strDbPxcColour, strDbPmCostPrice, strDbPxsSize, strDbPmDescription, strDbAliasCode, strDbPlQtyOnHand)
                                End If
                                intLineCounter = intLineCounter + 1
                                lblStatusInfo.Text = intLineCounter & " " & "Loading trader database."
                                Application.DoEvents()
                                strStreamInput = myStreamReader.ReadLine
                            Loop

                            Try
                                lblStatusInfo.Text = "Saving Start SOH."
                                Application.DoEvents()

                                ' Validate and EndEdit commit pending grid edits before Update
                                ' writes the changed SOH_BEFORE rows to the database. Fill then
                                ' reloads the table from the database.
                                Me.Validate()
                                Me.SOHBEFOREBindingSource.EndEdit()
                                Me.SOH_BEFORETableAdapter.Update(Me.DSObdeRa)

                                Me.SOH_BEFORETableAdapter.Fill(Me.DSObdeRa.SOH_BEFORE)

                                lblStatusInfo.Text = "Saving Start SOH Finished."
                                Application.DoEvents()

                            Catch ex As Exception
                                ' A save error is shown, but the method carries on to close the
                                ' reader and reset the status. The downloaded file stays in the
                                ' download folder.
                                lblStatusInfo.Text = "Ready."
                                Application.DoEvents()
                                RadMessageBox.Show(ex.ToString)
                            End Try
                        Else
                            ' The end branch repeats the same parsing for the after grid and the
                            ' SOH_AFTER table.
                            strStreamInput = myStreamReader.ReadLine
                            Do While strStreamInput <> ""
                                Dim arraySOH As String() = strStreamInput.Split("|"c)
                                strDbPmProductCode = arraySOH(0)
                                strDbPxcColour = arraySOH(1)
                                strDbPmCostPrice = arraySOH(2)
                                strDbPxsSize = arraySOH(3)
                                strDbPmDescription = arraySOH(4)
                                strDbAliasCode = arraySOH(5)
                                strDbPlQtyOnHand = arraySOH(6)

                                If strDbAliasCode <> "" Then
                                    Me.grdSOHAfter.Rows.Add(strDbPmProductCode, strDbPxcColour, strDbPmCostPrice, strDbPxsSize, strDbPmDescription, strDbAliasCode, strDbPlQtyOnHand)
                                End If
                                intLineCounter = intLineCounter + 1
                                lblStatusInfo.Text = intLineCounter & " " & "Loading trader database."
                                Application.DoEvents()
                                strStreamInput = myStreamReader.ReadLine
                            Loop

                            Try
                                lblStatusInfo.Text = "Saving End SOH."
                                Application.DoEvents()

                                Me.Validate()
                                Me.SOHAFTERBindingSource.EndEdit()
                                Me.SOH_AFTERTableAdapter.Update(Me.DSObdeRa)

                                Me.SOH_AFTERTableAdapter.Fill(Me.DSObdeRa.SOH_AFTER)

                                lblStatusInfo.Text = "Saving End SOH Finished."
                                Application.DoEvents()

                            Catch ex As Exception
                                lblStatusInfo.Text = "Ready."
                                Application.DoEvents()
                                RadMessageBox.Show(ex.ToString)
                            End Try
                        End If

                    Else
                        ' Shown when the expected file is not at the local path, in which case
                        ' nothing is loaded.
                        RadMessageBox.Show("No file found in " & downDir & "\" & strStockFile)
                    End If

                Catch ex As Exception
                    lblStatusInfo.Text = "Ready."
                    Application.DoEvents()
                    ' The message shows the fields as last assigned. For a line with only three
                    ' fields, the first three values come from the failing line and the rest from
                    ' the line before it.
                    RadMessageBox.Show("Errors where detected in this line:" & vbCrLf & strDbPmProductCode & " - " & strDbPxcColour & " - " & strDbPmCostPrice & " - " & strDbPxsSize & " - " & strDbPmDescription & " - " & strDbAliasCode & " - " & strDbPlQtyOnHand & vbCrLf & ex.ToString(), "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                End Try
                ' This follows the Try block and the handler neither rethrows nor exits, so the
                ' reader is closed on both the success and the error path.
                myStreamReader.Close()


            Else
                Exit Sub
            End If

        Else
            RadMessageBox.Show("No shop selected, please select a shop.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info)
            cbxShopName.Focus()
        End If

        ' Like the upload handler, this leaves strRemoteFileDir pointing at the shared Remote
        ' folder.
        strRemoteFileDir = strDocFolder & "\ObdeRa\Remote" & "\"
        lblStatusInfo.Text = "Ready."

        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Does nothing at all unless booValidate is True. Each alien row's quantity is subtracted from
    ''' the bin quantity of every row that shares its bin code, and the reduced quantities are
    ''' saved. Then every alien row is deleted from ZONES in the database and the grid is refilled.
    ''' </summary>
    Private Sub btnDelAlien_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelAlien.Click

        '*************************************************************
        ' Delete all alien codes from zones (straight delete)
        '*************************************************************

        If booValidate = True Then

            intRowMem = 0
            ' This is a text comparison, not a numeric one. "5" and "12" pass because they sort
            ' after "0", while "0" and an empty box do not.
            If Me.txtSummaryAlien.Text > "0" Then
                If RadMessageBox.Show("Do you want to save and remove the alien codes?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then
                    RadMessageBox.Show("Please validate before clicking final", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If

                ' SaveAlien runs before the second confirmation. Answering No there keeps whatever
                ' SaveAlien did, while the quantities and rows below stay unchanged.
                SaveAlien()

                If RadMessageBox.Show("Are you sure you want to delete the alien codes?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                    lblStatusInfo.Text = "Deleting alien codes."
                    Application.DoEvents()

                    Dim strAlienBarcode As String
                    Dim intBinQty As Integer
                    Dim intAlienQty As Integer

                    prgStatus.Maximum = grdPreCount.Rows.Count
                    prgStatus.Value1 = 0
                    prgStatus.Value2 = 0

                    ' The outer loop finds rows flagged ZN_ALIEN = 1, and the inner loop rewrites
                    ' ZN_BINQTY on every row with the same bin code, the alien row included. The
                    ' new value comes from the alien row's own bin quantity, not each row's. With
                    ' bin quantity 10 and alien quantity 3, every row of that bin gets 7. A second
                    ' alien row in the same bin then reads 7 from itself and, with quantity 2,
                    ' sets every row to 5.
                    For intLp As Integer = 0 To grdPreCount.RowCount - 1
                        If CInt(Me.grdPreCount.Rows(intLp).Cells("ZN_ALIEN").Value) = 1 Then
                            strAlienBarcode = Me.grdPreCount.Rows(intLp).Cells("ZN_BINCODE").Value.ToString
                            intAlienQty = CInt(Me.grdPreCount.Rows(intLp).Cells("ZN_PRODUCTQTY").Value)
                            intBinQty = CInt(Me.grdPreCount.Rows(intLp).Cells("ZN_BINQTY").Value)
                            For intLp2 As Integer = 0 To grdPreCount.RowCount - 1
                                If Me.grdPreCount.Rows(intLp2).Cells("ZN_BINCODE").Value.ToString = strAlienBarcode Then
                                    Me.grdPreCount.Rows(intLp2).Cells("ZN_BINQTY").BeginEdit()
                                    Me.grdPreCount.Rows(intLp2).Cells("ZN_BINQTY").Value = intBinQty - intAlienQty
                                    Me.grdPreCount.Rows(intLp2).Cells("ZN_BINQTY").EndEdit()

                                End If
                                ' Value2 counts the rows scanned for the current alien row and is
                                ' reset after each one. Value1 tracks the outer loop.
                                prgStatus.Value2 = prgStatus.Value2 + 1
                                Application.DoEvents()
                            Next
                            prgStatus.Value2 = 0
                        End If
                        prgStatus.Value1 = prgStatus.Value1 + 1
                        Application.DoEvents()
                    Next

                    ' The reduced bin quantities are saved first, as the refill after the delete
                    ' reloads ZONES from the database.
                    Me.ZONESTableAdapter.Update(Me.DSObdeRa)

                    Dim cn = New FbConnection(csObdera)
                    cn.ConnectionString = My.Settings.CSObdeRa
                    cn.Open()
                    Try
                        Dim cmdClear = New FbCommand
                        cmdClear.Connection = cn
                        ' The delete works on the database directly, so it removes every alien row
                        ' stored there, including any not loaded in the grid.
                        cmdClear.CommandText = "delete from ZONES where ZN_ALIEN=1"
                        cmdClear.ExecuteNonQuery()
                    Finally
                        cn.Close()
                        ' The refill sits in the Finally block, so the grid is reloaded from the
                        ' database even when the delete fails.
                        Me.ZONESTableAdapter.Fill(Me.DSObdeRa.ZONES)
                        Me.ZONESTableAdapter.Dispose()
                    End Try

                End If

                ' Both progress values are cleared whether or not the user confirmed the delete.
                prgStatus.Value1 = 0
                prgStatus.Value2 = 0

                lblStatusInfo.Text = "Ready."

            Else
                ' Shown when the alien count text does not sort after "0".
                Telerik.WinControls.RadMessageBox.Show("No alien codes to clear.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)

            End If

        End If
    End Sub

End Class
