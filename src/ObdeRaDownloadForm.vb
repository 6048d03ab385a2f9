' Takes stock-count scans pasted into the rich text box, checks them line by line, and writes
' product lines into the Firebird ZONES table under the zone of the bin they follow. Each line is
' "code,quantity". A line containing BIN opens a bin, marks it done in BINS, and sets the bin and
' zone that later product lines are stored under. Most failed checks select the offending line and
' call ClearZone, which empties ZONES, deletes the saved download file and runs ClearCurBins to
' rework the BN_DONE flags, and then the transfer stops. The fields hold the search target and
' saved file name shared by the transfer, FindRText and ClearZone, and the main form's grids,
' labels and data adapters are read and written directly.
Imports FirebirdSql.Data.FirebirdClient
Imports System.Text.RegularExpressions
Imports System.ComponentModel
Imports System.Text

Public Class ObdeRaDownloadForm
    ''' <summary>
    ''' Text FindRText searches for; every error path sets it to the whole offending line first.
    ''' </summary>
    Dim strTargetR As String
    ''' <summary>
    ''' Box FindRText searches and selects in; callers always set it to rtxtDownload before the
    ''' call.
    ''' </summary>
    Dim rtxtPosR As RichTextBox
    ''' <summary>
    ''' Header written as the first line of each saved download file.
    ''' </summary>
    Dim savDownload As String = "#Download"
    ''' <summary>
    ''' Suffix of the saved file name; raised by one when the current file already exists, so the
    ''' next save goes to download1.txt, then download2.txt and so on.
    ''' </summary>
    Dim intDownCount As Integer = 0
    ''' <summary>
    ''' Evaluated once when the form is built, giving "\download0.txt"; btnTransfer_Click rebuilds
    ''' it after raising intDownCount, and ClearZone deletes whatever name it holds.
    ''' </summary>
    Dim strDownFile As String = "\" + "download" + CStr(intDownCount) + ".txt"
    ''' <summary>
    ''' 1-based index of the last match found by FindRText, as returned by InStr.
    ''' </summary>
    Dim targetPosition As Integer

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Wipes every row of ZONES, not only the rows of the current download, and resets GEN_ZONES_ID
    ''' to 0 so zone ids start again.
    ''' </summary>
    Public Sub ClearZone()
        Dim ConnectU As New FbConnection

        ConnectU.ConnectionString = My.Settings.CSObdeRa
        ConnectU.Open()

        Try
            Dim DeleteCmd As New FbCommand
            Dim GenCmd As New FbCommand

            DeleteCmd.Connection = ConnectU
            GenCmd.Connection = ConnectU

            DeleteCmd.CommandText = "delete from ZONES"
            GenCmd.CommandText = "SET GENERATOR GEN_ZONES_ID TO 0"

            DeleteCmd.ExecuteNonQuery()
            GenCmd.ExecuteNonQuery()
        Finally
            ' The Finally block runs even when a delete fails, so the main form's ZONES table is
            ' refilled from the database and the saved download file is removed either way.
            ConnectU.Close()
            ObdeRaMainForm.ZONESTableAdapter.Fill(ObdeRaMainForm.DSObdeRa.ZONES)
            ' Only the file under the current strShopDir and strDownFile is deleted; earlier
            ' numbered saves stay on disk.
            If My.Computer.FileSystem.FileExists(ObdeRaMainForm.strShopDir + strDownFile) Then
                My.Computer.FileSystem.DeleteFile(ObdeRaMainForm.strShopDir + strDownFile)
            End If
        End Try
        ' Every error path ends here, so the bins this download marked done are set back (only
        ' the bins of the pre-count and final grids stay done) and the corrected download can be
        ' transferred again.
        ClearCurBins()

    End Sub

    ''' <summary>
    ''' Resets BN_DONE in BINS, then marks done again each bin code listed in the pre-count grid
    ''' (ZN_BINCODE) or the final grid (FN_BINCODE).
    ''' </summary>
    Public Sub ClearCurBins()
        Dim ConnectB As New FbConnection
        Dim UpdateCmd As New FbCommand
        Dim strPrimary As String
        Dim strQty As String

        ConnectB.ConnectionString = My.Settings.CSObdeRa
        ConnectB.Open()

        ObdeRaMainForm.lblStatusInfo.Text = "Set current bins to not done."
        ' DoEvents lets the status label repaint while the updates run on the UI thread.
        Application.DoEvents()

        ' The reset runs once for each download line containing BIN; if there is no such line, no
        ' reset runs.
        For Each line As String In Me.rtxtDownload.Lines
            If line.Contains("BIN") Then
                Dim parts As String() = line.Split(New Char() {","c})
                strPrimary = parts(0)
                strQty = parts(1)

                UpdateCmd.Connection = ConnectB
                UpdateCmd.CommandText = "update BINS set BN_DONE='" + "0" + "'"

                UpdateCmd.ExecuteNonQuery()
            End If
        Next

        ' Read after the reset so the BN_DONE = "0" test below sees the reset values.
        Dim binDT As DataTable = ObdeRaMainForm.BINSTableAdapter.GetData()

        ' Each grid row is compared with every BINS row, so the work grows with grid rows times
        ' bins; a bin that is already done is left alone.
        If Not ObdeRaMainForm.grdPreCount.RowCount = 0 Then
            ObdeRaMainForm.lblStatusInfo.Text = "Set pre-count bins to done."
            Application.DoEvents()
            For intZRow As Integer = 0 To ObdeRaMainForm.grdPreCount.RowCount - 1
                For Each oRow As DataRow In binDT.Rows
                    If oRow("BN_BINCODE").ToString = ObdeRaMainForm.grdPreCount.Rows(intZRow).Cells("ZN_BINCODE").Value.ToString Then
                        If oRow("BN_DONE").ToString = "0" Then
                            UpdateCmd.Connection = ConnectB
                            UpdateCmd.CommandText = "update BINS set BN_DONE='" + "1" + "' where BN_BINCODE=@BINCODE"
                            ' Parameters are cleared each time because the same command object is
                            ' reused for every update.
                            UpdateCmd.Parameters.Clear()
                            UpdateCmd.Parameters.AddWithValue("@BINCODE", ObdeRaMainForm.grdPreCount.Rows(intZRow).Cells("ZN_BINCODE").Value.ToString)

                            UpdateCmd.ExecuteNonQuery()
                        End If
                    End If
                Next
            Next
        End If

        ' Same pass for the final grid, keyed on FN_BINCODE instead of ZN_BINCODE.
        If Not ObdeRaMainForm.grdFinal.RowCount = 0 Then
            ObdeRaMainForm.lblStatusInfo.Text = "Set final bins to done."
            Application.DoEvents()
            For intZRow As Integer = 0 To ObdeRaMainForm.grdFinal.RowCount - 1
                For Each oRow As DataRow In binDT.Rows
                    If oRow("BN_BINCODE").ToString = ObdeRaMainForm.grdFinal.Rows(intZRow).Cells("FN_BINCODE").Value.ToString Then
                        If oRow("BN_DONE").ToString = "0" Then
                            UpdateCmd.Connection = ConnectB
                            UpdateCmd.CommandText = "update BINS set BN_DONE='" + "1" + "' where BN_BINCODE=@BINCODE"
                            UpdateCmd.Parameters.Clear()
                            UpdateCmd.Parameters.AddWithValue("@BINCODE", ObdeRaMainForm.grdFinal.Rows(intZRow).Cells("FN_BINCODE").Value.ToString)

                            UpdateCmd.ExecuteNonQuery()
                        End If
                    End If
                Next
            Next
        End If

        ConnectB.Close()
        binDT.Dispose()
        ObdeRaMainForm.lblStatusInfo.Text = "Ready."
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Minimizing or restoring this form does the same to every open form, the main form included;
    ''' maximizing is not passed on.
    ''' </summary>
    Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
        MyBase.OnSizeChanged(e)

        If MyBase.WindowState = FormWindowState.Minimized Then
            For Each f As Form In Application.OpenForms
                f.WindowState = FormWindowState.Minimized
            Next f
        ElseIf MyBase.WindowState = FormWindowState.Normal Then
            For Each f As Form In Application.OpenForms
                f.WindowState = FormWindowState.Normal
            Next f
        End If
    End Sub

    ''' <summary>
    ''' Selects the first match of strTargetR at or after startAt. InStr positions are 1-based, so a
    ''' match at position 15 gives SelectionStart 14. Callers pass 1 and the whole line, so if the
    ''' same line text occurs earlier, the earlier copy is selected.
    ''' </summary>
    Private Sub FindRText(ByVal startAt As Integer)
        Dim lookFor As String = strTargetR
        Dim pos As Integer = InStr(startAt, rtxtPosR.Text, lookFor)

        If pos > 0 Then
            targetPosition = pos
            rtxtPosR.SelectionStart = targetPosition - 1
            rtxtPosR.SelectionLength = Len(lookFor)
            rtxtPosR.Focus()
            rtxtPosR.ScrollToCaret()
        Else
            Telerik.WinControls.RadMessageBox.Show("Nothing found.", "Information", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
            rtxtPosR.Focus()
        End If
    End Sub

    ''' <summary>
    ''' On close, the main form moves right by half this form's width and its download button gets
    ''' the arrow image back.
    ''' </summary>
    Private Sub ObdeRaDownloadForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ObdeRaMainForm.Location = New System.Drawing.Point(ObdeRaMainForm.Location.X + (Me.Width / 2), ObdeRaMainForm.Location.Y)
        ObdeRaMainForm.btnStatusDownload.Image = My.Resources.arrow_Next_16xLG
    End Sub

    Private Sub rtxtDownload_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ObdeRaMainForm.lblStatusInfo.Text = "Downloading data."
    End Sub

    ''' <summary>
    ''' Checks and stores the download in one pass. Product lines take their zone, bin and bin
    ''' quantity from the latest BIN line above them. strBinComp starts as "nothing", so a product
    ''' line before the first BIN line has no real bin to match.
    ''' </summary>
    Private Sub btnTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransfer.Click
        Dim strZone As String = "nothing"
        Dim strPrimary As String = "nothing"
        Dim strSecondary As String = "nothing"
        Dim strBinComp As String = "nothing"
        Dim strBinString As String = "nothing"
        Dim strBin As String = "nothing"
        Dim strQty As String = "nothing"
        Dim intLineCount As Integer = 0
        Dim boolSetBin As Boolean = False
        Dim boolChkBin As Boolean = False
        Dim strBinNumber As String
        Dim strComma As String = ","
        Dim ZoneComm As New FbCommand
        Dim newPos As Integer = 0
        ' Setting Text to empty and back drops red or green highlighting left by an earlier failed
        ' transfer or search.
        Dim tempStr As String = rtxtDownload.Text

        ObdeRaMainForm.lblStatusInfo.Text = "Transfering data."

        rtxtDownload.Text = ""
        rtxtDownload.Text = tempStr

        ObdeRaMainForm.Focus()
        ' Disabled while the transfer runs, because DoEvents in the loop would let a second click
        ' start another pass; each Exit Sub path enables it again.
        btnTransfer.Enabled = False

        For Each singleLine As String In Me.rtxtDownload.Lines
            intLineCount += 1
        Next

        ' The progress maximum is the total line count; the bar advances only for lines that pass.
        ObdeRaMainForm.prgStatus.Maximum = intLineCount
        intLineCount = 0

        If ObdeRaMainForm.docPreCount.DockState = Telerik.WinControls.UI.Docking.DockState.Hidden Then
            ObdeRaMainForm.dockMain.AddDocument(ObdeRaMainForm.docPreCount)
        End If
        ObdeRaMainForm.docPreCount.Select()
        ' One connection serves all ZONES inserts for this transfer; the BINS checks open their
        ' own connections.
        Dim FinalConn As New FbConnection(My.Settings.CSObdeRa)
        FinalConn.Open()

        If Not rtxtDownload.Text = "" Then
            If Telerik.WinControls.RadMessageBox.Show("Do you want to save the download screen before transfering?", "Question", MessageBoxButtons.YesNo, Telerik.WinControls.RadMessageIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                ' The folder name is the stock take folder, the shop name and today's date with
                ' "/" removed.
                ObdeRaMainForm.strShopDir = ObdeRaMainForm.strStockTakeDir + ObdeRaMainForm.cbxShopName.Text + Replace(CStr(Date.Now.Date), "/", "")
                ' When the file exists, the counter moves the save to the next numbered file; that
                ' name is not checked again, so an existing file of that number is appended to.
                If My.Computer.FileSystem.FileExists(ObdeRaMainForm.strShopDir + strDownFile) Then
                    intDownCount = intDownCount + 1
                    strDownFile = "\" + "download" + CStr(intDownCount) + ".txt"
                    My.Computer.FileSystem.WriteAllText(ObdeRaMainForm.strShopDir + strDownFile, Environment.NewLine + savDownload, True)
                    ' RichTextBox lines end with a bare line feed; replacing it with CR LF gives
                    ' the saved file Windows line endings.
                    My.Computer.FileSystem.WriteAllText(ObdeRaMainForm.strShopDir + strDownFile, Environment.NewLine + Replace(rtxtDownload.Text, vbLf, vbCrLf), True)
                Else
                    My.Computer.FileSystem.WriteAllText(ObdeRaMainForm.strShopDir + strDownFile, savDownload, True)
                    My.Computer.FileSystem.WriteAllText(ObdeRaMainForm.strShopDir + strDownFile, Environment.NewLine + Replace(rtxtDownload.Text, vbLf, vbCrLf), True)
                End If
            End If

            For Each line In Me.rtxtDownload.Lines()
                ' A line with no comma, an empty line included, stops the transfer. Because this
                ' check runs first, line(0) and parts(1) below always have a character and a
                ' second field to read.
                If Not line.Contains(strComma) Or line = "" Then
                    strTargetR = line
                    rtxtPosR = Me.rtxtDownload
                    FindRText(1)

                    ClearZone()
                    btnTransfer.Enabled = True
                    ObdeRaMainForm.lblStatusInfo.Text = "Ready."
                    Telerik.WinControls.RadMessageBox.Show(line + vbCrLf + "Comma missing or empty line, please correct and then retry transfer.", "Error", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                    Me.rtxtDownload.Focus()
                    Exit Sub
                End If

                ' Any of the listed punctuation, including @ and _, stops the transfer. Comma,
                ' hyphen, full stop and slash pass, so codes containing "UE-" reach the code step
                ' below.
                If Regex.IsMatch(line, "[`~!@#\$%\^&\*\(\)_\+=\{\}\[\]\\\|:;""'<>\?]") Then
                    strTargetR = line
                    rtxtPosR = Me.rtxtDownload
                    FindRText(1)

                    ClearZone()
                    btnTransfer.Enabled = True
                    ObdeRaMainForm.lblStatusInfo.Text = "Ready."
                    Telerik.WinControls.RadMessageBox.Show(line + vbCrLf + "Special character found, please correct and then retry transfer.", "Error", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                    Me.rtxtDownload.Focus()
                    Exit Sub
                End If

                ' A line starting with B must contain BIN, which catches a misspelled bin such as
                ' "BN000123,4".
                If line(0) = "B" And Not line.Contains("BIN") Then
                    strTargetR = line
                    rtxtPosR = Me.rtxtDownload
                    FindRText(1)

                    ClearZone()
                    btnTransfer.Enabled = True
                    ObdeRaMainForm.lblStatusInfo.Text = "Ready."
                    Telerik.WinControls.RadMessageBox.Show(line + vbCrLf + "Bin spelling problem, please correct and then retry transfer.", "Error", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                    Me.rtxtDownload.Focus()
                    Exit Sub
                End If

                ' Product line: field one is the product code and field two its quantity; any
                ' fields after the second are ignored.
                If Not line.Contains("BIN") Then
                    Dim parts As String() = line.Split(New Char() {","c})
                    strBin = parts(0)
                    strQty = parts(1)

                    ' Catches a code read into the quantity field, e.g. "12345,12345" or
                    ' "12345,112345".
                    If strQty.Contains(strBin) Then
                        strTargetR = line
                        rtxtPosR = Me.rtxtDownload
                        FindRText(1)

                        ClearZone()
                        btnTransfer.Enabled = True
                        ObdeRaMainForm.lblStatusInfo.Text = "Ready."
                        Telerik.WinControls.RadMessageBox.Show(line + vbCrLf + "Quantity contains code, please correct and then retry transfer.", "Error", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                        Me.rtxtDownload.Focus()
                        Exit Sub
                    End If
                    strPrimary = parts(0)
                    strSecondary = parts(1)

                    ' The first character drives the bin check per shop group: a code of six
                    ' characters or fewer starting with "1" (ART), "0" (Cre@tivity) or "D" (DMF)
                    ' is taken as a bin number scanned without its BIN prefix, and the line is
                    ' rejected.
                    Dim chrCode1 As Char = strBin.Substring(0, 1)

                    ' Bin checking must be done before anything else.
                    If ObdeRaMainForm.cbxShopGroup.Text = "ART" Then
                        ' Checking bins for ART.
                        If strBin.Length <= 6 And chrCode1 = "1" And Not strBin.Contains("BIN") Then
                            strTargetR = line
                            rtxtPosR = Me.rtxtDownload
                            FindRText(1)

                            ClearZone()
                            btnTransfer.Enabled = True
                            ObdeRaMainForm.lblStatusInfo.Text = "Ready."
                            Telerik.WinControls.RadMessageBox.Show(line + vbCrLf + "Bin code expected, please correct and then retry transfer.", "Error", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                            Me.rtxtDownload.Focus()
                            Exit Sub
                        End If
                        ' Checking prices for ART.
                        If strPrimary.Length = 13 And IsNumeric(strPrimary) Then
                            strPrimary = strPrimary
                        ElseIf strPrimary.Contains("UE-") Then
                            strPrimary = strPrimary
                        ElseIf strPrimary.Length = 10 And strPrimary.Contains("CO") Then
                            strPrimary = strPrimary.Substring(0, 4)
                        ElseIf strPrimary.Length = 10 And strPrimary.Contains("C0") Then
                            strPrimary = strPrimary.Substring(0, 4)
                        ElseIf strPrimary.Length >= 8 And Not IsNumeric(strPrimary) Then
                            strPrimary = strPrimary.Substring(0, 7)
                        End If
                    ElseIf ObdeRaMainForm.cbxShopGroup.Text = "Cre@tivity" Then
                        ' Checking bins for Cre@tivity.
                        If strBin.Length <= 6 And chrCode1 = "0" And Not strBin.Contains("BIN") Then
                            strTargetR = line
                            rtxtPosR = Me.rtxtDownload
                            FindRText(1)

                            ClearZone()
                            btnTransfer.Enabled = True
                            ObdeRaMainForm.lblStatusInfo.Text = "Ready."
                            Telerik.WinControls.RadMessageBox.Show(line + vbCrLf + "Bin code expected, please correct and then retry transfer.", "Error", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                            Me.rtxtDownload.Focus()
                            Exit Sub
                        End If
                        ' There are to be no price checking for Cre@tivity here.
                    ElseIf ObdeRaMainForm.cbxShopGroup.Text = "DMF" Then
                        ' Checking bins for DMF.
                        If strBin.Length <= 6 And chrCode1 = "D" And Not strBin.Contains("BIN") Then
                            strTargetR = line
                            rtxtPosR = Me.rtxtDownload
                            FindRText(1)

                            ClearZone()
                            btnTransfer.Enabled = True
                            ObdeRaMainForm.lblStatusInfo.Text = "Ready."
                            Telerik.WinControls.RadMessageBox.Show(line + vbCrLf + "Bin code expected, please correct and then retry transfer.", "Error", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                            Me.rtxtDownload.Focus()
                            Exit Sub
                        End If
                        ' There are to be no price checking for DMF here.
                    Else
                        ' If none of the above groups are chosen, bin check will not happen.
                        Telerik.WinControls.RadMessageBox.Show(line + vbCrLf + "Shop group incorrect, please choose correct group.", "Error", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                        ' The message is shown but the loop goes on, so the line still passes
                        ' through the bin checks and can be inserted, and the message repeats for
                        ' each product line.
                        ObdeRaMainForm.cbxShopGroup.Focus()
                    End If
                ElseIf line.Contains("BIN") Then
                    ' BIN line: field one is the bin code, and field two is the bin quantity
                    ' stored as ZN_BINQTY on the product rows that follow.
                    Dim parts As String() = line.Split(New Char() {","c})
                    strBin = parts(0)
                    strQty = parts(1)
                    ' The repeating of bin number (BIN0000BIN0000) was picked up also here. Solved.
                    Dim sb As New StringBuilder()
                    For i As Integer = 0 To strBin.Length - 1
                        If IsNumeric(strBin.Chars(i)) Then
                            sb.Append(strBin.Chars(i))
                        End If
                    Next

                    ' The digit count must be exactly 6. "BIN000123" has 6 and passes, "BIN12345"
                    ' has 5 and is too short, and "BIN0001234" has 7 and is too long.
                    If sb.ToString().Length >= 7 Then
                        strTargetR = line
                        rtxtPosR = Me.rtxtDownload
                        FindRText(1)

                        ClearZone()
                        btnTransfer.Enabled = True
                        ObdeRaMainForm.lblStatusInfo.Text = "Ready."
                        Telerik.WinControls.RadMessageBox.Show(line + vbCrLf + "Bin number is too long, please correct and then retry transfer.", "Error", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                        Me.rtxtDownload.Focus()
                        Exit Sub
                    ElseIf sb.ToString().Length < 6 Then
                        strTargetR = line
                        rtxtPosR = Me.rtxtDownload
                        FindRText(1)

                        ClearZone()
                        btnTransfer.Enabled = True
                        ObdeRaMainForm.lblStatusInfo.Text = "Ready."
                        Telerik.WinControls.RadMessageBox.Show(line + vbCrLf + "Bin number is too short, please correct and then retry transfer.", "Error", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                        Me.rtxtDownload.Focus()
                        Exit Sub
                    End If

                    Dim ConnectB As New FbConnection
                    Dim UpdateCmd As New FbCommand

                    Dim binDT As DataTable

                    ConnectB.ConnectionString = My.Settings.CSObdeRa
                    ConnectB.Open()

                    strBinComp = parts(0)
                    strBinString = parts(1)

                    ' Flags this as a bin line so no ZONES row is inserted for it; the flag is
                    ' reset after each line.
                    boolSetBin = True

                    ' Read again for each BIN line, so a bin marked done by an earlier BIN line of
                    ' this download is seen as done.
                    binDT = ObdeRaMainForm.BINSTableAdapter.GetData()

                    For Each binRow As DataRow In binDT.Rows
                        If binRow("BN_BINCODE").ToString() = strBinComp Then
                            ' BN_DONE other than "0" means the bin was already counted, by an
                            ' earlier line or a previous transfer, and it is treated as a
                            ' duplicate.
                            If binRow("BN_DONE").ToString = "0" Then
                                UpdateCmd.Connection = ConnectB
                                UpdateCmd.CommandText = "update BINS set BN_DONE='" + "1" + "' where BN_BINCODE=@BINCODE"
                                UpdateCmd.Parameters.Clear()
                                UpdateCmd.Parameters.AddWithValue("@BINCODE", strBinComp)
                                UpdateCmd.ExecuteNonQuery()
                            Else
                                ' Highlights copies of the bin code in red. With copies at 0 and
                                ' 40: newPos 0 < 40 selects the copy at 0 and moves newPos to 1;
                                ' then 1 < 40 selects the copy at 40 and moves newPos to 41,
                                ' ending the loop. A single copy at index 0 gives LastIndexOf 0
                                ' and is not highlighted.
                                While newPos < rtxtDownload.Text.LastIndexOf(strBinComp)
                                    rtxtDownload.Find(strBinComp, newPos, rtxtDownload.TextLength, RichTextBoxFinds.None)
                                    rtxtDownload.SelectionBackColor = Color.Red
                                    newPos = rtxtDownload.Text.IndexOf(strBinComp, newPos) + 1
                                End While

                                ' Closed before ClearZone, which opens its own connections.
                                ConnectB.Close()
                                ClearZone()

                                ' Only this error path also resets the progress bar.
                                ObdeRaMainForm.prgStatus.Value1 = 0
                                btnTransfer.Enabled = True
                                ObdeRaMainForm.lblStatusInfo.Text = "Ready."
                                Telerik.WinControls.RadMessageBox.Show(line + vbCrLf + "Duplicate bin, please correct and then retry transfer.", "Error", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                                Me.rtxtDownload.Focus()
                                Exit Sub
                            End If
                        End If
                    Next
                    ConnectB.Close()
                    binDT.Dispose()
                End If

                ' Checking for bins existing check.
                Dim binCheckDT As DataTable
                ' Runs for every line, BIN lines included, and looks up strBinComp, the latest bin
                ' seen. The match supplies the zone for the insert and proves the bin exists.
                binCheckDT = ObdeRaMainForm.BINSTableAdapter.GetData()
                For Each binRow1 As DataRow In binCheckDT.Rows
                    If CStr(binRow1("BN_BINCODE")) = strBinComp Then
                        strZone = CStr(binRow1("BN_ZONECODE"))
                        strBin = CStr(binRow1("BN_BINCODE"))
                        boolChkBin = True

                        ' The bin number is checked against the quantity text box and not against
                        ' the quantity in the database. For this reason the check will be done here
                        ' against the text box.
                        Dim sb1 As New StringBuilder()
                        For i As Integer = 0 To strBin.Length - 1
                            If IsNumeric(strBin.Chars(i)) Then
                                sb1.Append(strBin.Chars(i))
                            End If
                        Next
                        ' The bin number is its digits with leading zeros trimmed: "BIN000123"
                        ' gives 123, which is rejected when the main form's bin quantity box holds
                        ' 100.
                        strBinNumber = sb1.ToString().TrimStart("0"c)

                        If CInt(strBinNumber) > CInt(ObdeRaMainForm.txtBinQty.Text) Then
                            strTargetR = line
                            rtxtPosR = Me.rtxtDownload
                            FindRText(1)

                            ClearZone()
                            btnTransfer.Enabled = True
                            ObdeRaMainForm.lblStatusInfo.Text = "Ready."
                            Telerik.WinControls.RadMessageBox.Show(line + vbCrLf + "Bin number is greater than total bins, please correct and then retry transfer.", "Error", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                            Me.rtxtDownload.Focus()
                            Exit Sub
                        End If

                    End If
                Next
                binCheckDT.Dispose()

                ' This is the final check for bin existence. If there is no match, then this code will be used as the
                ' bin does not exist.
                If boolChkBin = False Then
                    strTargetR = line
                    rtxtPosR = Me.rtxtDownload
                    FindRText(1)

                    ClearZone()
                    btnTransfer.Enabled = True
                    ObdeRaMainForm.lblStatusInfo.Text = "Ready."
                    Telerik.WinControls.RadMessageBox.Show(line + vbCrLf + "Bin number does not exist, please correct and then retry transfer.", "Error", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                    Me.rtxtDownload.Focus()
                    Exit Sub
                End If
                ' Reset so the next line must find its bin again.
                boolChkBin = False

                If boolSetBin = False Then
                    ' A quantity of exactly 1 inserts ZN_STATUS '0', and 2 or more inserts
                    ' ZN_STATUS '1'. A numeric quantity such as 0 or 1.5 inserts nothing and
                    ' raises no error.
                    If IsNumeric(strSecondary) Then
                        If CDbl(strSecondary) = 1 Then
                            ' It was decided that all qty of 1 will be quantity state of 0 - which is camera counted.
                            ZoneComm.Connection = FinalConn
                            ' Each row gets ZN_DONE '0', ZN_ALIEN '1' and ZN_QTYSTATE '0'. The
                            ' product fields come from this line, and the zone, bin and bin
                            ' quantity come from the latest BIN line.
                            ZoneComm.CommandText = "insert into ZONES(ZN_ZONECODE, ZN_BINCODE, ZN_BINQTY, ZN_PRODUCTCODE, ZN_PRODUCTQTY, ZN_STATUS, ZN_DONE, ZN_ALIEN, ZN_QTYSTATE) values(@ZONECODE, @BINCODE, @BINQTY, @PRODUCTCODE, @PRODUCTQTY,'0','0','" + "1" + "','0')"
                            ZoneComm.Parameters.Clear()
                            ZoneComm.Parameters.AddWithValue("@ZONECODE", strZone)
                            ZoneComm.Parameters.AddWithValue("@BINCODE", strBinComp)
                            ZoneComm.Parameters.AddWithValue("@BINQTY", strBinString)
                            ZoneComm.Parameters.AddWithValue("@PRODUCTCODE", strPrimary)
                            ZoneComm.Parameters.AddWithValue("@PRODUCTQTY", strSecondary)
                            ZoneComm.ExecuteNonQuery()
                        ElseIf CDbl(strSecondary) >= 2 Then
                            ZoneComm.Connection = FinalConn
                            ZoneComm.CommandText = "insert into ZONES(ZN_ZONECODE, ZN_BINCODE, ZN_BINQTY, ZN_PRODUCTCODE, ZN_PRODUCTQTY, ZN_STATUS, ZN_DONE, ZN_ALIEN, ZN_QTYSTATE) values(@ZONECODE, @BINCODE, @BINQTY, @PRODUCTCODE, @PRODUCTQTY,'1','0','" + "1" + "','0')"
                            ZoneComm.Parameters.Clear()
                            ZoneComm.Parameters.AddWithValue("@ZONECODE", strZone)
                            ZoneComm.Parameters.AddWithValue("@BINCODE", strBinComp)
                            ZoneComm.Parameters.AddWithValue("@BINQTY", strBinString)
                            ZoneComm.Parameters.AddWithValue("@PRODUCTCODE", strPrimary)
                            ZoneComm.Parameters.AddWithValue("@PRODUCTQTY", strSecondary)
                            ZoneComm.ExecuteNonQuery()
                        End If
                    Else
                        strTargetR = line
                        rtxtPosR = Me.rtxtDownload
                        FindRText(1)

                        ClearZone()
                        btnTransfer.Enabled = True
                        ObdeRaMainForm.lblStatusInfo.Text = "Ready."
                        Telerik.WinControls.RadMessageBox.Show(line + vbCrLf + "Quantity is not a number, please correct and retry transfer.", "Error", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                        Me.rtxtDownload.Focus()
                        Exit Sub
                    End If
                End If
                boolSetBin = False

                ' Counts lines that passed; DoEvents repaints the bar and label.
                intLineCount += 1
                ObdeRaMainForm.prgStatus.Value1 = intLineCount
                ObdeRaMainForm.lblStatusInfo.Text = CStr(intLineCount) + " lines transfered"
                Application.DoEvents()

            Next line
        Else
            Telerik.WinControls.RadMessageBox.Show("Nothing to transfer", "Error", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            btnTransfer.Enabled = True
            ObdeRaMainForm.lblStatusInfo.Text = "Ready."
        End If

        ' Reached after every line passes or when the box was empty.
        FinalConn.Close()

        ' The inserts went straight to the database. Update pushes any pending edits in the main
        ' form's dataset, and Fill reloads ZONES so the main form shows the new rows.
        ObdeRaMainForm.Validate()
        ObdeRaMainForm.ZONESBindingSource.EndEdit()
        ObdeRaMainForm.ZONESTableAdapter.Update(ObdeRaMainForm.DSObdeRa)
        ObdeRaMainForm.ZONESTableAdapter.Fill(ObdeRaMainForm.DSObdeRa.ZONES)
        btnTransfer.Enabled = True
        ' The box is cleared only here; on an error path the text stays for correction.
        rtxtDownload.Text = ""
        ObdeRaMainForm.prgStatus.Value1 = 0
        ObdeRaMainForm.lblStatusInfo.Text = "Ready."
    End Sub

    ''' <summary>
    ''' Clears old highlights, then marks each occurrence of the search text in green. The loop test
    ''' is &lt;=, so a lone match at index 0 is still highlighted. With matches at 5 and 20: 0 &lt;=
    ''' 20 selects 5 and sets the next start to 6; then 6 &lt;= 20 selects 20 and sets it to 21,
    ''' ending the loop.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim starLineAt1 As Integer = 0
        Dim tempString As String = rtxtDownload.Text

        rtxtDownload.Text = ""

        rtxtDownload.Text = tempString

        If Not txtSearch.Text = "" Then
            While starLineAt1 <= rtxtDownload.Text.LastIndexOf(txtSearch.Text)
                rtxtDownload.Find(txtSearch.Text, starLineAt1, rtxtDownload.TextLength, RichTextBoxFinds.None)
                rtxtDownload.SelectionBackColor = Color.Green
                starLineAt1 = rtxtDownload.Text.IndexOf(txtSearch.Text, starLineAt1) + 1
            End While
        Else
            Telerik.WinControls.RadMessageBox.Show("Nothing to search. Please input search string.", "Error", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
        End If

    End Sub
End Class
