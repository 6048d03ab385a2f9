''' <summary>
''' Drives the program's real forms as a user does: shows the main window (its Load runs),
''' answers each modal dialog by clicking one of its buttons (or, in a file dialog, by typing a
''' file name and confirming), and keeps the text of every message shown.
''' </summary>
Public Module Ui
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Answers As New Queue(Of String)
    Private WithEvents Clicker As Timer

    Public ReadOnly Property Main As Global.ObdeRa.ObdeRaMainForm
        Get
            Return Global.ObdeRa.My.MyProject.Forms.ObdeRaMainForm
        End Get
    End Property

    Public ReadOnly Property Download As Global.ObdeRa.ObdeRaDownloadForm
        Get
            Return Global.ObdeRa.My.MyProject.Forms.ObdeRaDownloadForm
        End Get
    End Property

    ''' <summary>Where the program keeps its files: the documents folder, names taken literally.</summary>
    Public ReadOnly Property Documents As String
        Get
            Return Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        End Get
    End Property

    Public ReadOnly Property WorkingDatabase As String
        Get
            Return Documents & "\ObdeRa\OBDERA.FDB"
        End Get
    End Property

    ''' <summary>The next dialogs get these answers in turn: a button's text, or a file name.</summary>
    Public Sub Answer(ParamArray texts() As String)
        For Each t In texts
            Answers.Enqueue(t)
        Next
        If Clicker Is Nothing Then
            Clicker = New Timer With {.Interval = 50}
        End If
        Clicker.Start()
    End Sub

    ''' <summary>Starts the program on a new working database, declining Load's restart.</summary>
    Public Sub Start()
        Close()
        File.Delete(WorkingDatabase)
        Messages.Clear()
        Answers.Clear()
        Answer("Cancel")
        Main.Show()
        Pump()
        Messages.Clear()
    End Sub

    ''' <summary>
    ''' Closes the program's windows (the main window's FormClosing runs), then ends the
    ''' connections its error paths leave open, so that the engine does not keep serving the old
    ''' working database after the next start replaces the file.
    ''' </summary>
    Public Sub Close()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Close()
            f.Dispose()
        Next
        Pump(50)
        If File.Exists(WorkingDatabase) Then
            Scalar("character set=WIN1251;data source=localhost;initial catalog=" & WorkingDatabase & ";user id=SYSDBA;password=masterkey;Pooling=false;server type=1",
                   "delete from mon$attachments where mon$attachment_id <> current_connection")
        End If
    End Sub

    ''' <summary>Lets the forms handle their pending messages for a while.</summary>
    Public Sub Pump(Optional milliseconds As Integer = 200)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Date.Now < until
    End Sub

    ''' <summary>Clicks a control as the mouse would (its Click event).</summary>
    Public Sub Click(control As Control)
        RaiseClick(GetType(Control), control)
    End Sub

    ''' <summary>Clicks a menu or status strip item as the mouse would; a disabled item ignores it.</summary>
    Public Sub Click(item As Telerik.WinControls.RadItem)
        If item.Enabled Then RaiseClick(GetType(Telerik.WinControls.RadItem), item)
    End Sub

    ''' <summary>Calls the type's protected OnClick, letting the handler's exception through as it is.</summary>
    Private Sub RaiseClick(type As Type, target As Object)
        Try
            type.GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
        Catch ex As Reflection.TargetInvocationException
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        End Try
        Pump(50)
    End Sub

    ''' <summary>The captions a grid's GroupSummaryEvaluate gives its groups while the action runs, by group.</summary>
    Public Function Captions(grid As Telerik.WinControls.UI.RadGridView, action As Action) As List(Of String)
        Dim byGroup As New Dictionary(Of Object, String)
        Dim record As Telerik.WinControls.UI.RadGridView.GroupSummaryEvaluateEventHandler = Sub(s, e) byGroup(e.Value) = e.FormatString
        AddHandler grid.GroupSummaryEvaluate, record
        action()
        Pump()
        RemoveHandler grid.GroupSummaryEvaluate, record
        Return byGroup.Values.ToList()
    End Function

    ''' <summary>True when some message shown contains the text.</summary>
    Public Function Said(text As String) As Boolean
        Return Messages.Any(Function(m) m.Contains(text))
    End Function

    Private Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    Private Sub Clicker_Tick(sender As Object, e As EventArgs) Handles Clicker.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If Not f.Modal OrElse Not f.Visible Then Continue For
            Dim controls As List(Of Control) = AllControls(f).ToList()
            Messages.Add(f.Text & ": " & String.Join(" ", controls.OfType(Of Label)().Select(Function(l) l.Text)))
            Dim reply As String = If(Answers.Count > 0, Answers.Dequeue(), "")
            Dim nameBox As ComboBox = controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
            Dim button As Button = controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = reply)
            If button Is Nothing AndAlso nameBox IsNot Nothing AndAlso reply <> "" Then
                nameBox.Text = reply
                button = CType(f.AcceptButton, Button)
            End If
            If button Is Nothing Then
                button = If(CType(f.CancelButton, Button), CType(f.AcceptButton, Button))
            End If
            button.PerformClick()
        Next
    End Sub
End Module
