' Exports the pre-count grid to text files for a stock take, uploads a file over FTP, checks
' whether a named process runs on a machine, keeps every open form's window state in step with
' this one, and colours grid rows and cells by value. SavePreCount and SaveAlien share one path.
' Each exports grdPreCount to a temporary CSV in the shop's dated folder and waits until its size
' stops changing. It then reads the file back line by line and appends bin and product lines to a
' text file named by a class field. Both read and update class fields for the folder, file names
' and file counters.
#Region "Imports"

Imports FirebirdSql.Data.FirebirdClient
Imports System.IO
Imports System.Security.Permissions
Imports System.Threading
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports Telerik.WinControls.UI.Localization
Imports Telerik.WinControls.Interfaces
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Net
Imports System.Management

#End Region

Partial Public Class ObdeRaMainForm
    Inherits Telerik.WinControls.UI.ShapedForm

    ''' <summary>
    ''' Writes every grid row, hidden columns included, to the temp file, then condenses it into the
    ''' pre-count text file. Errors are shown in a message box and the method returns without
    ''' rethrowing, so a caller cannot tell success from failure.
    ''' </summary>
    Sub SavePreCount()
        Try
            ' The folder path is strStockTakeDir, then the shop name from the combo box, then the
            ' string form of today's date with its slashes removed. So each shop gets a new path
            ' each day, and the name's form follows the machine's date format.
            strShopDir = strStockTakeDir & cbxShopName.Text & Replace(Date.Now.Date, "/", "")
            ' The old temp file is removed first, so the size polling below only measures the new
            ' export.
            If My.Computer.FileSystem.FileExists(strShopDir & strPreFileTmp) = True Then
                My.Computer.FileSystem.DeleteFile(strShopDir & strPreFileTmp)
            End If
            lblStatusInfo.Text = "Writing tmp file."
            Application.DoEvents()
            Dim preCountExport As New Telerik.WinControls.UI.Export.ExportToCSV(grdPreCount)
            ' ExportAlways keeps hidden columns in the output, so they still take their places
            ' among the fields of each line.
            preCountExport.FileExtension = "tmp"
            preCountExport.HiddenColumnOption = Export.HiddenOption.ExportAlways
            preCountExport.RunExport(strShopDir & strPreFileTmp)

            ' The length is read, messages are pumped 10000 times, and the loop ends once two
            ' successive reads match. The length is kept as a string to compare with the initial
            ' "0". If the file is empty on the first read, the loop does not run at all.
            Dim originalSize As String = "0"

            Do While originalSize <> CType(My.Computer.FileSystem.GetFileInfo(strShopDir & strPreFileTmp).Length, String)
                originalSize = CType(My.Computer.FileSystem.GetFileInfo(strShopDir & strPreFileTmp).Length, String)

                Dim i As Integer
                For i = 1 To 10000 Step 1
                    Application.DoEvents()
                Next
            Loop
            ' The reader opens the temp file only after the size has settled, so it reads the
            ' export as it stands at that moment.
            Dim tmpReader As StreamReader = New StreamReader(strShopDir & strPreFileTmp)
            Dim strLine As String
            Dim strZone As String
            Dim strFields() As String
            Dim strBinQty As String
            Dim strBin As String
            Dim strProductCode As String
            Dim strProductQty As String
            ' Starts as a value a real bin is unlikely to have, so the first data row normally
            ' writes a bin line; a bin actually named "nothing" would not get one.
            Dim strPrevBin As String = "nothing"
            ' If the pre-count file already exists, the counter is raised and strPreFile switches
            ' to a new numbered name, so earlier output is kept. The field keeps that name, so the
            ' next call checks and appends to it.
            If My.Computer.FileSystem.FileExists(strShopDir & strPreFile) = True Then
                intPreFileCount = intPreFileCount + 1
                strPreFile = ("\precount" & intPreFileCount & ".txt")
                ' Reading stops at the first empty line or at end of file, because ReadLine
                ' returns Nothing there and Nothing equals "" in VB string comparison.
                strLine = tmpReader.ReadLine()
                Do While strLine <> ""
                    ' A line holding a semicolon is split on semicolons, otherwise on commas.
                    ' Fields 0 to 4 are zone, bin, bin quantity, product code and product
                    ' quantity, with quote characters removed. A line with fewer than five fields
                    ' raises an index error, and the Catch ends the whole method.
                    If strLine.Contains(";") Then
                        strFields = strLine.Split(";")
                        strZone = Replace(strFields(0), ControlChars.Quote, "")
                        strBin = Replace(strFields(1), ControlChars.Quote, "")
                        strBinQty = Replace(strFields(2), ControlChars.Quote, "")
                        strProductCode = Replace(strFields(3), ControlChars.Quote, "")
                        strProductQty = Replace(strFields(4), ControlChars.Quote, "")
                    Else
                        strFields = strLine.Split(",")
                        strZone = Replace(strFields(0), ControlChars.Quote, "")
                        strBin = Replace(strFields(1), ControlChars.Quote, "")
                        strBinQty = Replace(strFields(2), ControlChars.Quote, "")
                        strProductCode = Replace(strFields(3), ControlChars.Quote, "")
                        strProductQty = Replace(strFields(4), ControlChars.Quote, "")
                    End If
                    ' Lines whose zone field contains "Zone" are skipped and leave strPrevBin
                    ' unchanged.
                    If strZone.Contains("Zone") = False Then
                        ' A "bin,count" line is written only when the bin changes, followed by one
                        ' "product,qty" line per row. For example, rows A/2/x/1, A/2/y/3 and
                        ' B/1/z/5 give A,2 x,1 y,3 B,1 z,5 on separate lines.
                        If strPrevBin <> strBin Then
                            ' Each WriteAllText call opens, appends to and closes the file, and
                            ' every write starts with a newline. So the output begins with an
                            ' empty line and has no trailing newline.
                            My.Computer.FileSystem.WriteAllText(strShopDir & strPreFile, Environment.NewLine & strBin & "," & strBinQty, True)
                            My.Computer.FileSystem.WriteAllText(strShopDir & strPreFile, Environment.NewLine & strProductCode & "," & strProductQty, True)
                            strPrevBin = strBin
                        Else
                            My.Computer.FileSystem.WriteAllText(strShopDir & strPreFile, Environment.NewLine & strProductCode & "," & strProductQty, True)
                            strPrevBin = strBin
                        End If


                    End If
                    strLine = tmpReader.ReadLine()
                Loop
            Else
                ' When no pre-count file exists yet, the same parsing and writing run against the
                ' current strPreFile name, and the first write creates the file.
                strLine = tmpReader.ReadLine()
                Do While strLine <> ""
                    If strLine.Contains(";") Then
                        strFields = strLine.Split(";")
                        strZone = Replace(strFields(0), ControlChars.Quote, "")
                        strBin = Replace(strFields(1), ControlChars.Quote, "")
                        strBinQty = Replace(strFields(2), ControlChars.Quote, "")
                        strProductCode = Replace(strFields(3), ControlChars.Quote, "")
                        strProductQty = Replace(strFields(4), ControlChars.Quote, "")
                    Else
                        strFields = strLine.Split(",")
                        strZone = Replace(strFields(0), ControlChars.Quote, "")
                        strBin = Replace(strFields(1), ControlChars.Quote, "")
                        strBinQty = Replace(strFields(2), ControlChars.Quote, "")
                        strProductCode = Replace(strFields(3), ControlChars.Quote, "")
                        strProductQty = Replace(strFields(4), ControlChars.Quote, "")
                    End If
                    If strZone.Contains("Zone") = False Then
                        If strPrevBin <> strBin Then
                            My.Computer.FileSystem.WriteAllText(strShopDir & strPreFile, Environment.NewLine & strBin & "," & strBinQty, True)
                            My.Computer.FileSystem.WriteAllText(strShopDir & strPreFile, Environment.NewLine & strProductCode & "," & strProductQty, True)
                            strPrevBin = strBin
                        Else
                            My.Computer.FileSystem.WriteAllText(strShopDir & strPreFile, Environment.NewLine & strProductCode & "," & strProductQty, True)
                            strPrevBin = strBin
                        End If

                    End If
                    strLine = tmpReader.ReadLine()
                Loop
            End If
            ' The temp file stays on disk after reading; the next call deletes it before exporting
            ' again.
            tmpReader.Close()
        Catch ex As Exception
            RadMessageBox.Show("Error: " & ex.ToString, "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Works like SavePreCount, with two differences. The export leaves out hidden columns, and
    ''' only lines whose field 7 equals "1" are written. Output goes to the alien file, which has
    ''' its own counter.
    ''' </summary>
    Sub SaveAlien()
        Try
            strShopDir = strStockTakeDir & cbxShopName.Text & Replace(Date.Now.Date, "/", "")
            If My.Computer.FileSystem.FileExists(strShopDir & strAlienFileTmp) = True Then
                My.Computer.FileSystem.DeleteFile(strShopDir & strAlienFileTmp)
            End If
            lblStatusInfo.Text = "Writing alien tmp file."
            Application.DoEvents()
            Dim alienCountExport As New Telerik.WinControls.UI.Export.ExportToCSV(grdPreCount)
            alienCountExport.FileExtension = "tmp"
            ' DoNotExport drops hidden columns, so the field indices here count visible columns
            ' only and can differ from the positions in the pre-count temp file.
            alienCountExport.HiddenColumnOption = Export.HiddenOption.DoNotExport
            alienCountExport.RunExport(strShopDir & strAlienFileTmp)

            Dim originalSize As String = "0"

            Do While originalSize <> CType(My.Computer.FileSystem.GetFileInfo(strShopDir & strAlienFileTmp).Length, String)
                originalSize = CType(My.Computer.FileSystem.GetFileInfo(strShopDir & strAlienFileTmp).Length, String)

                Dim i As Integer
                For i = 1 To 10000 Step 1
                    Application.DoEvents()
                Next
            Loop

            Dim tmpReader As StreamReader = New StreamReader(strShopDir & strAlienFileTmp)
            Dim strLine As String
            Dim strZone As String
            Dim strFields() As String
            Dim strBinQty As String
            Dim strProductCode As String
            Dim strProductQty As String
            Dim strAlien As String
            Dim strBin As String
            Dim strPrevBin As String = "nothing"
            ' Same renaming rule as the pre-count file, but using intAlienFileCount and the \alien
            ' prefix.
            If My.Computer.FileSystem.FileExists(strShopDir & strAlienFile) = True Then
                intAlienFileCount = intAlienFileCount + 1
                strAlienFile = ("\alien" & intAlienFileCount & ".txt")
                strLine = tmpReader.ReadLine()
                Do While strLine <> ""
                    If strLine.Contains(";") Then
                        strFields = strLine.Split(";")
                        strZone = Replace(strFields(0), ControlChars.Quote, "")
                        strBin = Replace(strFields(1), ControlChars.Quote, "")
                        strBinQty = Replace(strFields(2), ControlChars.Quote, "")
                        strProductCode = Replace(strFields(3), ControlChars.Quote, "")
                        strProductQty = Replace(strFields(4), ControlChars.Quote, "")
                        ' Field 7 holds the alien flag. A line with fewer than eight fields ends
                        ' the method through the Catch.
                        strAlien = Replace(strFields(7), ControlChars.Quote, "")
                    Else
                        strFields = strLine.Split(",")
                        strZone = Replace(strFields(0), ControlChars.Quote, "")
                        strBin = Replace(strFields(1), ControlChars.Quote, "")
                        strBinQty = Replace(strFields(2), ControlChars.Quote, "")
                        strProductCode = Replace(strFields(3), ControlChars.Quote, "")
                        strProductQty = Replace(strFields(4), ControlChars.Quote, "")
                        strAlien = Replace(strFields(7), ControlChars.Quote, "")
                    End If
                    If strZone.Contains("Zone") = False Then
                        ' strPrevBin changes only on written rows, so a bin line appears whenever
                        ' an alien row's bin differs from the previous alien row's bin. For
                        ' example, alien rows in bins A, A and C, with a non-alien row in B
                        ' between them, give A and its two products, then C and its product.
                        If strAlien = "1" Then
                            If strPrevBin <> strBin Then
                                My.Computer.FileSystem.WriteAllText(strShopDir & strAlienFile, Environment.NewLine & strBin & "," & strBinQty, True)
                                My.Computer.FileSystem.WriteAllText(strShopDir & strAlienFile, Environment.NewLine & strProductCode & "," & strProductQty, True)
                                strPrevBin = strBin
                            Else
                                My.Computer.FileSystem.WriteAllText(strShopDir & strAlienFile, Environment.NewLine & strProductCode & "," & strProductQty, True)
                                strPrevBin = strBin
                            End If
                        End If
                    End If
                    strLine = tmpReader.ReadLine()
                Loop
            Else
                ' Same loop as above, writing to the current strAlienFile name, which the first
                ' write creates.
                strLine = tmpReader.ReadLine()
                Do While strLine <> ""
                    If strLine.Contains(";") Then
                        strFields = strLine.Split(";")
                        strZone = Replace(strFields(0), ControlChars.Quote, "")
                        strBin = Replace(strFields(1), ControlChars.Quote, "")
                        strBinQty = Replace(strFields(2), ControlChars.Quote, "")
                        strProductCode = Replace(strFields(3), ControlChars.Quote, "")
                        strProductQty = Replace(strFields(4), ControlChars.Quote, "")
                        strAlien = Replace(strFields(7), ControlChars.Quote, "")
                    Else
                        strFields = strLine.Split(",")
                        strZone = Replace(strFields(0), ControlChars.Quote, "")
                        strBin = Replace(strFields(1), ControlChars.Quote, "")
                        strBinQty = Replace(strFields(2), ControlChars.Quote, "")
                        strProductCode = Replace(strFields(3), ControlChars.Quote, "")
                        strProductQty = Replace(strFields(4), ControlChars.Quote, "")
                        strAlien = Replace(strFields(7), ControlChars.Quote, "")
                    End If
                    If strZone.Contains("Zone") = False Then
                        If strAlien = "1" Then
                            If strPrevBin <> strBin Then
                                My.Computer.FileSystem.WriteAllText(strShopDir & strAlienFile, Environment.NewLine & strBin & "," & strBinQty, True)
                                My.Computer.FileSystem.WriteAllText(strShopDir & strAlienFile, Environment.NewLine & strProductCode & "," & strProductQty, True)
                                strPrevBin = strBin
                            Else
                                My.Computer.FileSystem.WriteAllText(strShopDir & strAlienFile, Environment.NewLine & strProductCode & "," & strProductQty, True)
                                strPrevBin = strBin
                            End If
                        End If
                    End If
                    strLine = tmpReader.ReadLine()
                Loop
            End If
            tmpReader.Close()
        Catch ex As Exception
            RadMessageBox.Show("Error: " & ex.ToString, "Error", MessageBoxButtons.OK, RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Streams a local file to an FTP URI in one upload request, using the given user name and
    ''' password. The status label ends as "Ready." whatever the outcome.
    ''' </summary>
    Sub UploadFile(ByVal _FileName As String, ByVal _UploadPath As String, ByVal _FTPUser As String, ByVal _FTPPass As String)
        ' The FileInfo supplies the length sent as ContentLength and opens the read stream.
        Dim _FileInfo As New System.IO.FileInfo(_FileName)

        ' Create FtpWebRequest object from the Uri provided
        Dim _FtpWebRequest As System.Net.FtpWebRequest = CType(System.Net.FtpWebRequest.Create(New Uri(_UploadPath)), System.Net.FtpWebRequest)

        ' Provide the WebPermission Credintials
        _FtpWebRequest.Credentials = New System.Net.NetworkCredential(_FTPUser, _FTPPass)

        ' By default KeepAlive is true, where the control connection is not closed
        ' after a command is executed.
        _FtpWebRequest.KeepAlive = False

        ' set timeout for 20 seconds
        _FtpWebRequest.Timeout = 20000

        ' Specify the command to be executed.
        _FtpWebRequest.Method = System.Net.WebRequestMethods.Ftp.UploadFile

        ' Specify the data transfer type.
        _FtpWebRequest.UseBinary = True

        ' Notify the server about the size of the uploaded file
        _FtpWebRequest.ContentLength = _FileInfo.Length

        ' The buffer size is set to 2kb
        Dim buffLength As Integer = 2048
        ' VB array bounds are inclusive, so buffLength - 1 gives a buffer of exactly 2048 bytes.
        Dim buff(buffLength - 1) As Byte

        ' Opens a file stream (System.IO.FileStream) to read the file to be uploaded
        Dim _FileStream As System.IO.FileStream = _FileInfo.OpenRead()

        ' The file stream is opened before the Try, so a missing or locked file throws to the
        ' caller instead of showing the upload error box.
        Try
            ' Stream to which the file to be uploaded is written
            lblStatusInfo.Text = "Compressed file uploading..."
            ' GetRequestStream connects and sends the upload command, so login or path errors from
            ' the server surface here and go to the Catch.
            Dim _Stream As System.IO.Stream = _FtpWebRequest.GetRequestStream()
            ' Read from the file stream 2kb at a time
            Dim contentLen As Integer = _FileStream.Read(buff, 0, buffLength)
            ' Till Stream content ends
            Do While contentLen <> 0
                ' Write Content from the file stream to the FTP Upload Stream
                _Stream.Write(buff, 0, contentLen)
                ' Read returns 0 only at end of file, which ends the loop. For example, a
                ' 5000-byte file goes out as 2048, 2048 and 904 bytes, because only contentLen
                ' bytes are written each time.
                contentLen = _FileStream.Read(buff, 0, buffLength)
            Loop
            ' Close the file stream and the Request Stream
            _Stream.Close()
            _Stream.Dispose()
            _FileStream.Close()
            _FileStream.Dispose()
            lblStatusInfo.Text = "Upload Complete!"
        Catch ex As Exception
            RadMessageBox.Show(ex.Message, "Upload Error", MessageBoxButtons.OK, RadMessageIcon.Error)
            lblStatusInfo.Text = "Upload Error " & ex.Message
        End Try
        ' This runs after both outcomes, so it replaces the success or error text at once; the
        ' error text also appears in the message box.
        lblStatusInfo.Text = "Ready."
    End Sub

    ''' <summary>
    ''' These parameters shadow the class fields of the same names. Only blnError, the class field,
    ''' is written here.
    ''' </summary>
    Function IsProcessRunning(ByVal strServer As String, ByVal strProcess As String) As Boolean
        ' GetProcessesByName with a machine name queries that computer, and an unreachable machine
        ' throws into the Catch.
        Try
            Dim RunningProcess As Process() = Process.GetProcessesByName(strProcess, strServer)
            Dim P As Process
            ' Stays False when no process matches. In that case blnError is left as it was,
            ' because it is only set on a match or in the Catch.
            IsProcessRunning = False
            For Each P In RunningProcess
                ' The comparison is ordinal and case-sensitive. On the first equal name the
                ' function returns True at once.
                If P.ProcessName = strProcess Then
                    IsProcessRunning = True
                    blnError = False
                    Exit Function
                End If
            Next
        Catch
            RadMessageBox.Show("Could not connect to remote computer. Network path not found." & vbCrLf & _
                                "Check network connections and try again.", "Error", MessageBoxButtons.OK, _
                                RadMessageIcon.Error, MessageBoxDefaultButton.Button1)
            ' Callers read blnError to tell "not running" apart from "could not connect".
            blnError = True
            IsProcessRunning = False
        End Try
    End Function


    ''' <summary>
    ''' Copies this form's minimize and restore onto every open form, this one included. Maximizing
    ''' matches neither branch, so the other forms keep their state.
    ''' </summary>
    Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
        MyBase.OnSizeChanged(e)

        If Me.WindowState = FormWindowState.Minimized Then
            For Each frm As Form In Application.OpenForms
                frm.WindowState = FormWindowState.Minimized
            Next

        ElseIf Me.WindowState = FormWindowState.Normal Then
            For Each frm As Form In Application.OpenForms
                frm.WindowState = FormWindowState.Normal
            Next
        End If

    End Sub

    ''' <summary>
    ''' Fills a row pink when PL_QTYONHAND is negative and grey when it is zero. For example, -3
    ''' gives pink, 0 grey and 5 the default look. The grid reuses row elements while scrolling, so
    ''' the Else clears the local fill values; without it, a reused element would keep another row's
    ''' colour.
    ''' </summary>
    Private Sub grdSOHBefore_RowFormatting(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.RowFormattingEventArgs) Handles grdSOHBefore.RowFormatting
        If Not e Is Nothing Then
            ' CType rounds a fractional value to an Integer, so a quantity such as 0.4 becomes 0
            ' and the row is coloured grey.
            If CType(e.RowElement.RowInfo.Cells("PL_QTYONHAND").Value, Integer) < 0 Then
                e.RowElement.DrawFill = True
                e.RowElement.GradientStyle = GradientStyles.Solid
                e.RowElement.BackColor = Color.LightPink
            ElseIf CType(e.RowElement.RowInfo.Cells("PL_QTYONHAND").Value, Integer) = 0 Then
                e.RowElement.DrawFill = True
                e.RowElement.GradientStyle = GradientStyles.Solid
                e.RowElement.BackColor = Color.LightGray
            Else
                e.RowElement.ResetValue(LightVisualElement.BackColorProperty, Telerik.WinControls.ValueResetFlags.Local)
                e.RowElement.ResetValue(LightVisualElement.GradientStyleProperty, Telerik.WinControls.ValueResetFlags.Local)
                e.RowElement.ResetValue(LightVisualElement.DrawFillProperty, Telerik.WinControls.ValueResetFlags.Local)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same rule as grdSOHBefore_RowFormatting, applied to grdSOHAfter.
    ''' </summary>
    Private Sub grdSOHAfter_RowFormatting(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.RowFormattingEventArgs) Handles grdSOHAfter.RowFormatting
        If Not e Is Nothing Then
            If CType(e.RowElement.RowInfo.Cells("PL_QTYONHAND").Value, Integer) < 0 Then
                e.RowElement.DrawFill = True
                e.RowElement.GradientStyle = GradientStyles.Solid
                e.RowElement.BackColor = Color.LightPink
            ElseIf CType(e.RowElement.RowInfo.Cells("PL_QTYONHAND").Value, Integer) = 0 Then
                e.RowElement.DrawFill = True
                e.RowElement.GradientStyle = GradientStyles.Solid
                e.RowElement.BackColor = Color.LightGray
            Else
                e.RowElement.ResetValue(LightVisualElement.BackColorProperty, Telerik.WinControls.ValueResetFlags.Local)
                e.RowElement.ResetValue(LightVisualElement.GradientStyleProperty, Telerik.WinControls.ValueResetFlags.Local)
                e.RowElement.ResetValue(LightVisualElement.DrawFillProperty, Telerik.WinControls.ValueResetFlags.Local)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rows whose ZN_ALIEN is 1 get a slate-grey fill. Other rows have their local fill values
    ''' cleared, because row elements are reused.
    ''' </summary>
    Private Sub grdPreCount_RowFormatting(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.RowFormattingEventArgs) Handles grdPreCount.RowFormatting
        If Not e Is Nothing Then
            If CType(e.RowElement.RowInfo.Cells("ZN_ALIEN").Value, Integer) = 1 Then
                e.RowElement.DrawFill = True
                e.RowElement.GradientStyle = GradientStyles.Solid
                e.RowElement.BackColor = Color.LightSlateGray
            Else
                e.RowElement.ResetValue(LightVisualElement.BackColorProperty, Telerik.WinControls.ValueResetFlags.Local)
                e.RowElement.ResetValue(LightVisualElement.GradientStyleProperty, Telerik.WinControls.ValueResetFlags.Local)
                e.RowElement.ResetValue(LightVisualElement.DrawFillProperty, Telerik.WinControls.ValueResetFlags.Local)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Has no Handles clause, so it runs only for grids attached with AddHandler. Its rule matches
    ''' grdPreCount_RowFormatting.
    ''' </summary>
    Private Sub grdPreCountMulti_RowFormatting(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.RowFormattingEventArgs)
        If Not e Is Nothing Then
            If CType(e.RowElement.RowInfo.Cells("ZN_ALIEN").Value, Integer) = 1 Then
                e.RowElement.DrawFill = True
                e.RowElement.GradientStyle = GradientStyles.Solid
                e.RowElement.BackColor = Color.LightSlateGray
            Else
                e.RowElement.ResetValue(LightVisualElement.BackColorProperty, Telerik.WinControls.ValueResetFlags.Local)
                e.RowElement.ResetValue(LightVisualElement.GradientStyleProperty, Telerik.WinControls.ValueResetFlags.Local)
                e.RowElement.ResetValue(LightVisualElement.DrawFillProperty, Telerik.WinControls.ValueResetFlags.Local)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rows whose SD_ACTIVE is 0 are greyed; any other value clears the local fill.
    ''' </summary>
    Private Sub grdShopDetails_RowFormatting(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.RowFormattingEventArgs) Handles grdShopDetails.RowFormatting
        If Not e Is Nothing Then
            If CType(e.RowElement.RowInfo.Cells("SD_ACTIVE").Value, Integer) = 0 Then
                e.RowElement.DrawFill = True
                e.RowElement.GradientStyle = GradientStyles.Solid
                e.RowElement.BackColor = Color.LightGray
            Else
                e.RowElement.ResetValue(LightVisualElement.BackColorProperty, Telerik.WinControls.ValueResetFlags.Local)
                e.RowElement.ResetValue(LightVisualElement.GradientStyleProperty, Telerik.WinControls.ValueResetFlags.Local)
                e.RowElement.ResetValue(LightVisualElement.DrawFillProperty, Telerik.WinControls.ValueResetFlags.Local)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Styles one cell through GridViewCellInfo.Style instead of a row element, so the look stays
    ''' with that cell's data when visual elements are reused. CustomizeFill must be True for the
    ''' solid back colour to be drawn.
    ''' </summary>
    Private Sub StyleCellPos(ByVal cell As Telerik.WinControls.UI.GridViewCellInfo)
        If Not cell Is Nothing Then
            cell.Style.CustomizeFill = True
            cell.Style.GradientStyle = GradientStyles.Solid
            cell.Style.BackColor = Color.LightSalmon
        End If
    End Sub
    ''' <summary>
    ''' Same as StyleCellPos but with the light pink that the SOH grids use for negative quantities.
    ''' </summary>
    Private Sub StyleCellNeg(ByVal cell As Telerik.WinControls.UI.GridViewCellInfo)
        If Not cell Is Nothing Then
            cell.Style.CustomizeFill = True
            cell.Style.GradientStyle = GradientStyles.Solid
            cell.Style.BackColor = Color.LightPink
        End If
    End Sub
    ''' <summary>
    ''' Clears the local back colour, gradient and fill values, so the cell falls back to the
    ''' theme's look.
    ''' </summary>
    Private Sub StyleCellDef(ByVal cell As Telerik.WinControls.UI.GridViewCellInfo)
        If Not cell Is Nothing Then
            cell.Style.ResetValue(LightVisualElement.BackColorProperty, Telerik.WinControls.ValueResetFlags.Local)
            cell.Style.ResetValue(LightVisualElement.GradientStyleProperty, Telerik.WinControls.ValueResetFlags.Local)
            cell.Style.ResetValue(LightVisualElement.DrawFillProperty, Telerik.WinControls.ValueResetFlags.Local)
        End If
    End Sub
    ''' <summary>
    ''' Colours rows by the exact, case-sensitive SA_STATUS text: "Return" gives rosy brown, "Sale"
    ''' gives light green, and any other text clears the local fill.
    ''' </summary>
    Private Sub grdSaleReturn_RowFormatting(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.RowFormattingEventArgs) Handles grdSaleReturn.RowFormatting
        If Not e Is Nothing Then
            If e.RowElement.RowInfo.Cells("SA_STATUS").Value.ToString = "Return" Then
                e.RowElement.DrawFill = True
                e.RowElement.GradientStyle = GradientStyles.Solid
                e.RowElement.BackColor = Color.RosyBrown
            ElseIf e.RowElement.RowInfo.Cells("SA_STATUS").Value.ToString = "Sale" Then
                e.RowElement.DrawFill = True
                e.RowElement.GradientStyle = GradientStyles.Solid
                e.RowElement.BackColor = Color.LightGreen
            Else
                e.RowElement.ResetValue(LightVisualElement.BackColorProperty, Telerik.WinControls.ValueResetFlags.Local)
                e.RowElement.ResetValue(LightVisualElement.GradientStyleProperty, Telerik.WinControls.ValueResetFlags.Local)
                e.RowElement.ResetValue(LightVisualElement.DrawFillProperty, Telerik.WinControls.ValueResetFlags.Local)
            End If
        End If
    End Sub
End Class
