' Holds the main form's shared state (document-folder paths, database file names, UI flags) and
' the steps that feed a stock count. A port timer calls Port, which looks for a CP210x device
' through WMI; on a match Port stops the timer and hands over to DataReader, which offers to
' launch the reader program. StartTime records a staff start time in STAFFTIME as an update or an
' insert. TraderStartOpen and TraderEndOpen copy the shop's Trader Firebird database, from
' strServer & dbLoc or from a file the user picks, into local start and end snapshot files.
' TraderEndOpen does not choose dbLoc itself and reads the value TraderStartOpen sets.
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports Telerik.WinControls.Themes
Imports FirebirdSql.Data.FirebirdClient
Imports System.IO
Imports Telerik.WinControls.Primitives
Imports System.Configuration
Imports System.Data
Imports System.Management
Imports System.Threading

''' <summary>
''' User main interface form.
''' </summary>
''' <remarks></remarks>
Partial Public Class ObdeRaMainForm
    Inherits Telerik.WinControls.UI.ShapedForm

    ' Paths for Filing
    Dim strDocFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
    ''' <summary>
    ''' Every path built from strDocFolder is fixed when the form is constructed, because field
    ''' initializers run once in declaration order before New's body.
    ''' </summary>
    Public strStockTakeDir As String = strDocFolder & "\ObdeRa\Stocktake\"
    Dim strBackup As String = strDocFolder & "\ObdeRa\Backup\"
    Dim strRemoteFileDir As String = strDocFolder & "\ObdeRa\Remote\"
    Dim strRemoteFile As String = strRemoteFileDir & "Remote.txt"
    Dim strRemoteFTPFile As String = "Nothing"
    Dim strFTPUser As String = "shopuser01"
    Dim strFTPPass As String = "FTP_PASSWORD"
    Dim strCypherPath As String = "C:\CipherLab\Forge\Batch\8 Series\Utilities\Data_Read.exe"
    Dim blnError As Boolean = False

    ' Database variables
    Private dbObdeRaDir As String = strDocFolder & "\ObdeRa\OBDERA.FDB"
    Private dbObdeRa As String = "ObdeRa.FDB"
    Private dbObdeRaExists As Boolean = False
    Dim dbTestLoc As String = "\Databases\trader.fdb"
    Dim dbShopLoc As String = "\Firebird\Firebird_1_5\trader.fdb"
    Dim dbGroup As String = "ART"
    ''' <summary>
    ''' Like strPreFile, these three paths take strShopDir's value at construction, so a later
    ''' change to strShopDir does not move them.
    ''' </summary>
    Dim dbTraderStart As String = strShopDir & "\TRADERSTART.FDB"
    Dim dbFirstTraderStart As String = strShopDir & "\FIRSTTRADERSTART.FDB"
    Dim dbTraderEnd As String = strShopDir & "\TRADEREND.FDB"
    Dim connTrader As New FbConnection
    ''' <summary>
    ''' Opens the executable's own configuration file, not the per-user file, each time the form is
    ''' constructed.
    ''' </summary>
    Dim config As System.Configuration.Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
    ''' <summary>
    ''' This holds the literal text "nothing", not Nothing, so until it is reassigned strServer
    ''' &amp; dbLoc gives a relative path such as "nothing\Databases\trader.fdb".
    ''' </summary>
    Dim strServer As String = "nothing"
    Dim strProcess As String = "Trader.exe"

    ' Text boxes
    Dim myTextBoxF(31) As RadTextBox
    Dim myTextBoxT(31) As RadTextBox
    Dim blnBinState As Boolean = False
    Dim blnButBin As Boolean = False
    ''' <summary>
    ''' Built once at construction with the date part of Now. Every "/" in the culture's date text
    ''' is removed so the result can be a file name; with a dash or dot separator those characters
    ''' stay.
    ''' </summary>
    Dim strState As String = Replace("state" & Date.Now.Date & ".txt", "/", "")
    Dim strStock As String = "stkcount" & ".txt"
    Dim blnUpdate As Boolean = False
    Dim strIRStockTakeDir As String = "\c\IR\STOCKTAKE"
    Dim intRowMem As Integer = 0
    Dim savPre As String = "#Download"
    Dim intPreFileCount As Integer = 0
    ''' <summary>
    ''' This is built from intPreFileCount's starting value, so it is "\precount0.txt". Changing the
    ''' counter later does not rename the file. strAlienFile works the same way.
    ''' </summary>
    Dim strPreFile As String = "\precount" & intPreFileCount & ".txt"
    Dim strPreFileTmp As String = "\precount" & ".tmp"
    Dim intAlienFileCount As Integer = 0
    Dim strAlienFile As String = "\alien" & intAlienFileCount & ".txt"
    Dim strAlienFileTmp As String = "\alien" & ".tmp"
    Dim booValidate As Boolean = False
    'Connection string required throughout the applicaiton
    Dim csObdera As String = My.Settings.CSObdeRa
    'Variables for checking that each dataGridView cell has been investigated for alien
    Dim blnAlienClick As Boolean = False
    'Variables for checking that each dataGridView cell has been investigated for qty over
    Dim blnQtyOverClick As Boolean = False
    'Variables for checking that each dataGridView cell has been investigated for qty under
    Dim blnQtyUnderClick As Boolean = False
    'Variable to store whether to look at strading stock or remanufactured store stock
    Dim blnTrading As Boolean = True
    'Variable to store whether looking at remote shop or head office data
    Dim blnRemote As Boolean = True
    Public FtpFile As String = "data.zip"

    'Variable needed when editing bin qty's
    Public blnEditBinQty As Boolean = False

    'Log file name
    Dim strLogFile As String = "\log.txt"

    ' Login screen
    Dim blnValidate As Boolean = False

    ''' <summary>
    ''' InitializeComponent runs after all the field initializers above, so the paths and flags
    ''' already hold their values when the designer controls are created.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Change theme functionality.
    ''' </summary>
    ''' <remarks>Theme change is based on a setting in the application setting form.</remarks>
    Public Sub Theme()
        ' create a new direct theme name selected the user 
        ThemeResolutionService.ApplicationThemeName = strTheme
        'Save setting
        My.Settings.UserTheme = strTheme
        ' Saving the user setting makes the theme applied above come back on the next start, not
        ' only for this session.
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Port checking function.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Port()
        ' Queries WMI for every Plug and Play device, and Get runs the query.
        Dim searcher As New ManagementObjectSearcher("Select * from Win32_PnPEntity")
        Dim all_devices As ManagementObjectCollection = searcher.Get
        Try
            ' A non-matching device sets the label to "Cradle not connected.", so when nothing
            ' matches the label ends on that text. An empty device list leaves the label
            ' unchanged.
            For Each device As ManagementObject In all_devices
                ' A device whose Name is Nothing reads as an empty name and does not match. The
                ' first device name containing "CP210x" wins.
                If CStr(device.Properties("Name").Value) Like "*CP210x*" Then
                    lblStatusPort.Text = CStr(device.Properties("Name").Value)
                    ' Stopping the timer ends the polling after the first match, so DataReader
                    ' runs once per connection and not on every tick.
                    TimerPort.Stop()
                    searcher = Nothing
                    all_devices = Nothing
                    DataReader()
                    Exit Sub
                Else
                    lblStatusPort.Text = "Cradle not connected."
                End If
            Next
        Catch ex As NullReferenceException
            ' Restarting the timer retries the whole search.
            TimerPort.Start()
        End Try
    End Sub
    ''' <summary>
    ''' Function checks for cypher data reader application.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DataReader()
        lblStatusInfo.Text = "Checking Cypher."
        ' GetProcessesByName takes the name without ".exe". Any running instance marks the reader
        ' as started, and the count does not matter.
        Dim GetProcessesList() As Process = Process.GetProcessesByName("Data_Read")
        Dim validate As Boolean = False
        For Each iProcess As Process In GetProcessesList
            validate = True
        Next
        If validate = False Then
            If RadMessageBox.Show("Do you want to start the '" & "Data Reader" & "' application?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                lblStatusInfo.Text = "Loading Cypher."
                ' The prompt comes before the existence check, so the user can say Yes and then
                ' get the "not installed" message when the fixed path is missing.
                If My.Computer.FileSystem.FileExists(strCypherPath) = True Then
                    Process.Start(strCypherPath)
                Else
                    RadMessageBox.Show("Data Read application not installed!", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Function sets the start time for the staff.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub StartTime()
        Dim conn As FbConnection
        Dim c As FbCommand
        Dim dt As System.Data.DataTable

        ' VB compares a string with Nothing as if it were "", so an empty shop name also goes to
        ' the message branch.
        If cbxShopName.Text <> Nothing Then
            conn = New FbConnection(csObdera)
            c = New FbCommand
            ' The connection is opened before the lookup. Each branch below closes it in its own
            ' Finally, so an exception from the command still releases it.
            conn.Open()
            ' STCode runs before the rows are compared with strSTCode.
            STCode()

            ' The Start and Stop buttons are switched before any database work, so they stay
            ' switched even if a write then throws.
            btnStart.Enabled = False
            btnStop.Enabled = True

            lblStatusInfo.Text = "Setting Time."

            ' Loads all STAFFTIME rows through the table adapter and scans them in memory for this
            ' staff code, which turns the save into an update-or-insert.
            dt = STAFFTIMETableAdapter.GetData()
            For Each row As DataRow In dt.Rows
                If row("ST_STCODE").ToString = strSTCode Then
                    Try
                        c.Connection = conn
                        ' Only the first row with the same code is handled. The update then covers
                        ' every row with that ST_STCODE, and Exit Sub skips the insert below.
                        c.CommandText = "update STAFFTIME set ST_START=@start where ST_STCODE=@code"
                        ' The start value is the control's display text, passed as a string
                        ' parameter, not a typed date.
                        c.Parameters.AddWithValue("@start", dattimStaffStart.Text)
                        c.Parameters.AddWithValue("@code", strSTCode)
                        c.ExecuteNonQuery()
                    Finally
                        conn.Close()
                        lblStatusInfo.Text = "Ready"
                        dt.Dispose()
                    End Try
                    Exit Sub
                End If
            Next
            dt.Dispose()
            Try
                c.Connection = conn
                ' Reached only when no loaded row has the code, so each staff code gets at most
                ' one inserted row per call.
                c.CommandText = "insert into STAFFTIME(ST_STCODE, ST_START) values(@code, @start)"
                c.Parameters.AddWithValue("@code", strSTCode)
                c.Parameters.AddWithValue("@start", dattimStaffStart.Text)
                c.ExecuteNonQuery()
            Finally
                conn.Close()
            End Try
            lblStatusInfo.Text = "Ready"
            dt.Dispose()

        Else
            RadMessageBox.Show("Shop name not selected, Select shop name and try again.", "Information", MessageBoxButtons.OK, RadMessageIcon.Info, MessageBoxDefaultButton.Button1)
            cbxShopName.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Function transfers database from remote location.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub TraderStartOpen()
        ' The whole copy happens only when blnRemote is False. With the default True, the method
        ' does nothing.
        If blnRemote = False Then

            ' The shop named "Test" reads its database from the test path under strServer. Every
            ' other shop uses the shop server's Firebird path.
            If cbxShopName.Text = "Test" Then
                dbLoc = dbTestLoc
            Else
                dbLoc = dbShopLoc
            End If
            ' A start snapshot that already exists is never overwritten silently. That case goes
            ' to the replace prompt in the Else branch.
            If My.Computer.FileSystem.FileExists(dbTraderStart) = False Then
                If My.Computer.FileSystem.FileExists(strServer & dbLoc) = True Then
                    lblStatusInfo.Text = "Backup database to local pc."
                    System.IO.File.Copy(strServer & dbLoc, dbTraderStart, True)
                    lblStatusInfo.Text = "Shop start database transfer completed."
                    ' DoEvents lets the form repaint so the status label shows the new text before
                    ' the next step.
                    Application.DoEvents()
                    ' VB's And evaluates all three tests. The first-start copy is made only while
                    ' trading is switched on and no FIRSTTRADERSTART file exists, so the earliest
                    ' start snapshot is kept across later runs.
                    If tswTrading.Value And My.Computer.FileSystem.FileExists(dbTraderStart) And Not My.Computer.FileSystem.FileExists(dbFirstTraderStart) Then
                        lblStatusInfo.Text = "Creating trading database."
                        Application.DoEvents()
                        My.Computer.FileSystem.CopyFile(dbTraderStart, dbFirstTraderStart, True)
                    End If
                Else
                    Select Case RadMessageBox.Show("Integrity database not found on server." & vbCrLf & "Do you want to select the file?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button1)
                        Case DialogResult.Yes
                            OFD = New OpenFileDialog
                            OFD.Title = "Select the Trader database"
                            OFD.CheckFileExists = True
                            OFD.InitialDirectory = "c:\"
                            ' The filter's only pattern is the literal file name "trader" &
                            ' dbGroup & ".fdb", so with dbGroup "ART" the dialog lists only
                            ' traderART.fdb.
                            OFD.Filter = "Trader Database|trader" & dbGroup & ".fdb"
                            If OFD.ShowDialog() = DialogResult.OK Then
                                dbTrader = OFD.FileName
                                If My.Computer.FileSystem.FileExists(dbTrader) Then
                                    lblStatusInfo.Text = "Copy database to local pc."
                                    ' AllDialogs shows the shell's copy progress and conflict
                                    ' dialogs. With ThrowException, cancelling there raises
                                    ' OperationCanceledException, which this method does not
                                    ' catch.
                                    My.Computer.FileSystem.CopyFile(dbTrader,
                                                                dbTraderStart,
                                                                Microsoft.VisualBasic.FileIO.UIOption.AllDialogs,
                                                                Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)
                                    lblStatusInfo.Text = "Shop start database transfer completed."
                                    Application.DoEvents()
                                    If tswTrading.Value And My.Computer.FileSystem.FileExists(dbTraderStart) And Not My.Computer.FileSystem.FileExists(dbFirstTraderStart) Then
                                        lblStatusInfo.Text = "Creating trading database."
                                        Application.DoEvents()
                                        My.Computer.FileSystem.CopyFile(dbTraderStart, dbFirstTraderStart, True)
                                    End If
                                Else
                                    RadMessageBox.Show("Integrity database not found on server.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                                End If
                            Else

                            End If
                        ' Answering No ends the method without any copy. Cancelling the file
                        ' dialog also ends it, through the empty Else.
                        Case Else
                            Exit Sub
                    End Select

                End If
            Else
                ' The replace path refreshes only TRADERSTART.FDB and never creates
                ' FIRSTTRADERSTART.FDB, so an existing first snapshot is not touched here.
                Select Case RadMessageBox.Show("Database exists do you want to replace it?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button1)
                    Case DialogResult.Yes
                        If My.Computer.FileSystem.FileExists(strServer & dbLoc) = True Then
                            lblStatusInfo.Text = "Backup database to local pc."
                            ' File.Copy with overwrite True replaces the existing start snapshot
                            ' in one step.
                            System.IO.File.Copy(strServer & dbLoc, dbTraderStart, True)
                            lblStatusInfo.Text = "Shop start database transfer completed."
                            Application.DoEvents()
                        Else
                            Select Case RadMessageBox.Show("Integrity database not found on server." & vbCrLf & "Do you want to select the file?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button1)
                                Case DialogResult.Yes
                                    OFD = New OpenFileDialog
                                    OFD.Title = "Select the Trader database"
                                    OFD.CheckFileExists = True
                                    OFD.InitialDirectory = "c:\"
                                    OFD.Filter = "Trader Database|trader" & dbGroup & ".fdb"
                                    If OFD.ShowDialog() = DialogResult.OK Then
                                        dbTrader = OFD.FileName
                                        If My.Computer.FileSystem.FileExists(dbTrader) Then
                                            lblStatusInfo.Text = "Copy database to local pc."
                                            My.Computer.FileSystem.CopyFile(dbTrader,
                                                                dbTraderStart,
                                                                Microsoft.VisualBasic.FileIO.UIOption.AllDialogs,
                                                                Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)
                                            lblStatusInfo.Text = "Shop start database transfer completed."
                                            Application.DoEvents()
                                        Else
                                            RadMessageBox.Show("Integrity database not found on server.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                                        End If
                                    Else

                                    End If
                                Case Else
                                    Exit Sub
                            End Select
                        End If
                    ' A No answer keeps the current start snapshot and copies nothing.
                    Case Else

                End Select
            End If
        End If

    End Sub


    ''' <summary>
    ''' Function transfers database from remote location.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub TraderEndOpen()
        ' The check covers neither blnRemote nor the shop name, and the source path is strServer
        ' with the dbLoc value already set.
        If My.Computer.FileSystem.FileExists(strServer & dbLoc) = True Then
            lblStatusInfo.Text = "Backup database to local pc."
            ' The end snapshot is always overwritten without a prompt, unlike the start snapshot.
            System.IO.File.Copy(strServer & dbLoc, dbTraderEnd, True)
            lblStatusInfo.Text = "Shop end database transfer completed."
            Application.DoEvents()
        Else
            Select Case RadMessageBox.Show("Integrity database not found on server." & vbCrLf & "Do you want to select the file?", "Question", MessageBoxButtons.YesNo, RadMessageIcon.Question, MessageBoxDefaultButton.Button1)
                Case DialogResult.Yes
                    OFD = New OpenFileDialog
                    OFD.Title = "Select the Trader database"
                    OFD.CheckFileExists = True
                    OFD.InitialDirectory = "c:\"
                    ' The same single-file filter as in TraderStartOpen, so only a file named
                    ' "trader" & dbGroup & ".fdb" can be picked.
                    OFD.Filter = "Trader Database|trader" & dbGroup & ".fdb"
                    If OFD.ShowDialog() = DialogResult.OK Then
                        dbTrader = OFD.FileName
                        If My.Computer.FileSystem.FileExists(dbTrader) Then
                            lblStatusInfo.Text = "Copy database to local pc."
                            ' Cancelling the shell copy dialog throws OperationCanceledException
                            ' to the caller, because UICancelOption.ThrowException is set.
                            My.Computer.FileSystem.CopyFile(dbTrader,
                                                        dbTraderEnd,
                                                        Microsoft.VisualBasic.FileIO.UIOption.AllDialogs,
                                                        Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)
                            lblStatusInfo.Text = "Shop end database transfer completed."
                            Application.DoEvents()
                        Else
                            RadMessageBox.Show("Integrity database not found on server.", "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
                        End If
                    Else

                    End If
                ' Answering No leaves any earlier TRADEREND.FDB in place and copies nothing.
                Case Else
                    Exit Sub
            End Select

        End If

    End Sub


End Class
