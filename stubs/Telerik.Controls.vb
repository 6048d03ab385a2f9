' Stand-in for the Telerik UI for WinForms base types, themes and plain controls (no registry serves
' Telerik here). Written for this project from its callers in src/; each type is built on the
' matching System.Windows.Forms control.
Imports System.ComponentModel

Namespace Telerik.WinControls

    Public Class RadControl
        Inherits Control
    End Class

    ''' <summary>Base of menu and status strip items. Each item is shown by a ToolStripItem.</summary>
    Public MustInherit Class RadItem
        Inherits Component
        Friend ReadOnly Tool As ToolStripItem
        Public Event Click As EventHandler

        Protected Sub New()
            Tool = CreateTool()
            AddHandler Tool.Click, Sub(s, e) OnClick(e)
        End Sub

        Protected MustOverride Function CreateTool() As ToolStripItem

        Public Property Name As String
            Get
                Return Tool.Name
            End Get
            Set(value As String)
                Tool.Name = value
            End Set
        End Property

        Public Property Text As String
            Get
                Return Tool.Text
            End Get
            Set(value As String)
                Tool.Text = value
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return Tool.Enabled
            End Get
            Set(value As Boolean)
                Tool.Enabled = value
            End Set
        End Property

        Public Property Image As Image
            Get
                Return Tool.Image
            End Get
            Set(value As Image)
                Tool.Image = value
            End Set
        End Property

        Public Property Tag As Object
            Get
                Return Tool.Tag
            End Get
            Set(value As Object)
                Tool.Tag = value
            End Set
        End Property

        Protected Overridable Sub OnClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub
    End Class

    ''' <summary>Records the theme chosen for the application; nothing is restyled.</summary>
    Public Class ThemeResolutionService
        Public Shared Property ApplicationThemeName As String
    End Class

    Public Class RadThemeManager : Inherits Component : End Class

    Public Enum RadDropDownStyle
        DropDown
        DropDownList
    End Enum

    Public Class StateChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property ToggleState As Enumerations.ToggleState
        Public Sub New(state As Enumerations.ToggleState)
            ToggleState = state
        End Sub
    End Class

End Namespace

Namespace Telerik.WinControls.Enumerations
    Public Enum ToggleState
        Off
        [On]
        Indeterminate
    End Enum
End Namespace

Namespace Telerik.WinControls.Themes
    ''' <summary>
    ''' Each theme class here is an empty component, so creating one does nothing. In Telerik,
    ''' placing a theme component on a form loads that theme so it can then be chosen by name.
    ''' </summary>
    Public Class BreezeTheme : Inherits Component : End Class
    Public Class AquaTheme : Inherits Component : End Class
    Public Class DesertTheme : Inherits Component : End Class
    Public Class Office2007BlackTheme : Inherits Component : End Class
    Public Class Office2007SilverTheme : Inherits Component : End Class
    Public Class Office2010BlackTheme : Inherits Component : End Class
    Public Class Office2010BlueTheme : Inherits Component : End Class
    Public Class Office2010SilverTheme : Inherits Component : End Class
    Public Class TelerikMetroTheme : Inherits Component : End Class
    Public Class TelerikMetroBlueTheme : Inherits Component : End Class
    Public Class TelerikMetroTouchTheme : Inherits Component : End Class
    Public Class VisualStudio2012DarkTheme : Inherits Component : End Class
    Public Class VisualStudio2012LightTheme : Inherits Component : End Class
    Public Class Windows7Theme : Inherits Component : End Class
    Public Class Windows8Theme : Inherits Component : End Class
End Namespace

Namespace Telerik.WinControls.UI.Data
    Public Class PositionChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Position As Integer
        Public Sub New(position As Integer)
            Me.Position = position
        End Sub
    End Class
End Namespace

Namespace Telerik.WinControls.UI

    ''' <summary>
    ''' This is a plain Form. Telerik's ShapedForm can draw the window in a custom shape, and this
    ''' one cannot.
    ''' </summary>
    Public Class ShapedForm : Inherits Form : End Class

    ''' <summary>The caption strip at the top of a form.</summary>
    Public Class RadTitleBar
        Inherits Label
        ''' <summary>
        ''' This is only a caption label docked at the top. Unlike Telerik's RadTitleBar, it has no
        ''' minimize, maximize or close buttons, and dragging it does not move the form.
        ''' </summary>
        Public Sub New()
            Dock = DockStyle.Top
            Height = 26
            TextAlign = ContentAlignment.MiddleLeft
        End Sub
    End Class

    Public Class RadButton : Inherits Button : End Class

    Public Class RadLabel
        Inherits Label
        Public Sub New()
            AutoSize = True
        End Sub
    End Class

    Public Class RadTextBox : Inherits TextBox : End Class

    ''' <summary>
    ''' This is an empty control that draws nothing and has no series or axes, whereas Telerik's
    ''' RadChartView renders charts.
    ''' </summary>
    Public Class RadChartView : Inherits RadControl : End Class

    Public Class RadListDataItem
        Public Property Text As String
        Public Sub New(text As String)
            Me.Text = text
        End Sub
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>The items of a RadDropDownList, kept in step with the list it shows.</summary>
    Public Class RadListDataItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of RadListDataItem)
        Private ReadOnly box As ComboBox
        Friend Sub New(box As ComboBox)
            Me.box = box
        End Sub
        Public Overloads Sub Add(text As String)
            Add(New RadListDataItem(text))
        End Sub
        Public Overloads Function IndexOf(text As String) As Integer
            For i = 0 To Count - 1
                If Me(i).Text = text Then Return i
            Next
            Return -1
        End Function
        Protected Overrides Sub InsertItem(index As Integer, item As RadListDataItem)
            MyBase.InsertItem(index, item)
            box.Items.Insert(index, item)
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As RadListDataItem)
            MyBase.SetItem(index, item)
            box.Items(index) = item
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            box.Items.RemoveAt(index)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            box.Items.Clear()
        End Sub
    End Class

    ''' <summary>A combo box whose text is typed or picked from Items.</summary>
    Public Class RadDropDownList
        Inherits RadControl
        Private ReadOnly box As New ComboBox With {.Dock = DockStyle.Fill}
        Private shownText As String = ""
        Public ReadOnly Property Items As RadListDataItemCollection
        Public Event SelectedIndexChanged(sender As Object, e As Data.PositionChangedEventArgs)
        Public Event SelectedValueChanged As EventHandler

        Public Sub New()
            Items = New RadListDataItemCollection(box)
            Controls.Add(box)
            Size = New Size(125, box.Height)
            AddHandler box.TextChanged, Sub(s, e) TextMaybeChanged()
            AddHandler box.Click, Sub(s, e) OnClick(e)
            AddHandler box.DropDown, Sub(s, e) OnClick(e)
            AddHandler box.SelectedIndexChanged,
                Sub(s, e)
                    TextMaybeChanged()
                    RaiseEvent SelectedIndexChanged(Me, New Data.PositionChangedEventArgs(box.SelectedIndex))
                    RaiseEvent SelectedValueChanged(Me, EventArgs.Empty)
                End Sub
        End Sub

        ''' <summary>TextChanged is raised once per new text, whether typed, set or picked from the list.</summary>
        Private Sub TextMaybeChanged()
            If box.Text = shownText Then Return
            shownText = box.Text
            OnTextChanged(EventArgs.Empty)
        End Sub

        Public Overrides Property Text As String
            Get
                Return box.Text
            End Get
            Set(value As String)
                box.Text = value
            End Set
        End Property

        Public Property DropDownStyle As RadDropDownStyle
            Get
                Return If(box.DropDownStyle = ComboBoxStyle.DropDownList, RadDropDownStyle.DropDownList, RadDropDownStyle.DropDown)
            End Get
            Set(value As RadDropDownStyle)
                box.DropDownStyle = If(value = RadDropDownStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return box.SelectedIndex
            End Get
            Set(value As Integer)
                box.SelectedIndex = value
            End Set
        End Property

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            box.Focus()
        End Sub
    End Class

    Public Class RadToggleButton
        Inherits CheckBox
        Public Event ToggleStateChanged(sender As Object, args As StateChangedEventArgs)
        Public Sub New()
            Appearance = Appearance.Button
        End Sub
        Public Property ToggleState As Enumerations.ToggleState
            Get
                Return CType(CheckState, Enumerations.ToggleState)
            End Get
            Set(value As Enumerations.ToggleState)
                CheckState = CType(value, CheckState)
            End Set
        End Property
        Protected Overrides Sub OnCheckStateChanged(e As EventArgs)
            MyBase.OnCheckStateChanged(e)
            RaiseEvent ToggleStateChanged(Me, New StateChangedEventArgs(ToggleState))
        End Sub
    End Class

    ''' <summary>An on/off switch showing OnText or OffText; starts on.</summary>
    Public Class RadToggleSwitch
        Inherits CheckBox
        Private onTxt As String = "ON", offTxt As String = "OFF"
        Public Event ValueChanged As EventHandler
        Public Sub New()
            Appearance = Appearance.Button
            TextAlign = ContentAlignment.MiddleCenter
            Checked = True
            Text = onTxt
        End Sub
        Public Property Value As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property
        Public Property OnText As String
            Get
                Return onTxt
            End Get
            Set(value As String)
                onTxt = value
                If Checked Then Text = value
            End Set
        End Property
        Public Property OffText As String
            Get
                Return offTxt
            End Get
            Set(value As String)
                offTxt = value
                If Not Checked Then Text = value
            End Set
        End Property
        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            Text = If(Checked, onTxt, offTxt)
            RaiseEvent ValueChanged(Me, e)
        End Sub
    End Class

    Public Class RadDateTimePicker
        Inherits DateTimePicker
        ''' <summary>Setting Text parses any date text, as .NET's picker does (Mono's takes only its display format).</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                Me.Value = If(String.IsNullOrEmpty(value), Date.Now, Date.Parse(value, Globalization.CultureInfo.CurrentCulture))
            End Set
        End Property
    End Class

    Public Class RadPageView
        Inherits TabControl
        Public Property SelectedPage As RadPageViewPage
            Get
                Return TryCast(SelectedTab, RadPageViewPage)
            End Get
            Set(value As RadPageViewPage)
                SelectedTab = value
            End Set
        End Property
    End Class

    Public Class RadPageViewPage : Inherits TabPage : End Class

    ''' <summary>How a panel's length along its split container is chosen.</summary>
    Public Class SplitPanelSizeInfo
        Private ReadOnly owner As Control
        Private mode As Docking.SplitPanelSizeMode
        Private abs As Size
        Friend Sub New(owner As Control)
            Me.owner = owner
        End Sub
        Public Property SizeMode As Docking.SplitPanelSizeMode
            Get
                Return mode
            End Get
            Set(value As Docking.SplitPanelSizeMode)
                mode = value
                owner.Parent?.PerformLayout()
            End Set
        End Property
        Public Property AbsoluteSize As Size
            Get
                Return abs
            End Get
            Set(value As Size)
                abs = value
                owner.Parent?.PerformLayout()
            End Set
        End Property
    End Class

    Friend Interface ISplitPanel
        ReadOnly Property SizeInfo As SplitPanelSizeInfo
    End Interface

    Public Class SplitPanel
        Inherits RadControl
        Implements ISplitPanel
        Public ReadOnly Property SizeInfo As SplitPanelSizeInfo Implements ISplitPanel.SizeInfo
        Public Sub New()
            SizeInfo = New SplitPanelSizeInfo(Me)
        End Sub
    End Class

    ''' <summary>
    ''' Lays its children side by side (Orientation Vertical) or one above the other (Horizontal),
    ''' in the order they were added, with a splitter the user can drag between each two.
    ''' Absolute panels keep their length; the others share the rest. An empty tool strip takes no room.
    ''' </summary>
    Public Class RadSplitContainer
        Inherits SplitPanel
        Private dir As Orientation = Orientation.Vertical
        Private ReadOnly gap As Integer = 4
        Private drag As Integer = -1, dragAt As Integer

        Public Property Orientation As Orientation
            Get
                Return dir
            End Get
            Set(value As Orientation)
                dir = value
                PerformLayout()
            End Set
        End Property

        Friend Shared Function Collapsed(c As Control) As Boolean
            If TypeOf c Is Docking.ToolTabStrip Then Return CType(c, TabControl).TabCount = 0
            If TypeOf c Is RadSplitContainer AndAlso Not TypeOf c Is Docking.DocumentContainer AndAlso c.Controls.Count > 0 Then
                Return c.Controls.Cast(Of Control)().All(AddressOf Collapsed)
            End If
            Return False
        End Function

        Private Function Shown() As List(Of Control)
            Return Controls.Cast(Of Control)().Where(Function(c) Not Collapsed(c)).ToList()
        End Function

        Private Function Length(c As Control) As Integer
            Return If(dir = Orientation.Vertical, c.Width, c.Height)
        End Function

        Private Function Fixed(c As Control) As SplitPanelSizeInfo
            Dim p = TryCast(c, ISplitPanel)
            If p IsNot Nothing AndAlso p.SizeInfo.SizeMode = Docking.SplitPanelSizeMode.Absolute Then Return p.SizeInfo
            Return Nothing
        End Function

        Private Function AbsLength(info As SplitPanelSizeInfo) As Integer
            Return If(dir = Orientation.Vertical, info.AbsoluteSize.Width, info.AbsoluteSize.Height)
        End Function

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            Dim list = Shown()
            For Each c As Control In Controls
                If Not list.Contains(c) Then c.Bounds = Rectangle.Empty
            Next
            Dim total = If(dir = Orientation.Vertical, ClientSize.Width, ClientSize.Height) - gap * Math.Max(0, list.Count - 1)
            Dim fills = list.Where(Function(c) Fixed(c) Is Nothing).Count()
            Dim rest = total - list.Where(Function(c) Fixed(c) IsNot Nothing).Sum(Function(c) AbsLength(Fixed(c)))
            Dim pos = 0
            For i = 0 To list.Count - 1
                Dim info = Fixed(list(i))
                Dim len = If(info IsNot Nothing, AbsLength(info), If(fills > 0, rest \ fills, 0))
                If fills = 0 AndAlso i = list.Count - 1 Then len = total - pos + gap * i
                len = Math.Max(0, len)
                list(i).Bounds = If(dir = Orientation.Vertical, New Rectangle(pos, 0, len, ClientSize.Height), New Rectangle(0, pos, ClientSize.Width, len))
                pos += len + gap
            Next
        End Sub

        Private Function SplitterAt(p As Point) As Integer
            Dim list = Shown(), v = If(dir = Orientation.Vertical, p.X, p.Y)
            For i = 0 To list.Count - 2
                Dim a = If(dir = Orientation.Vertical, list(i).Right, list(i).Bottom)
                If v >= a AndAlso v <= a + gap Then Return i
            Next
            Return -1
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            drag = SplitterAt(e.Location)
            dragAt = If(dir = Orientation.Vertical, e.X, e.Y)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            drag = -1
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim v = If(dir = Orientation.Vertical, e.X, e.Y)
            If drag < 0 OrElse e.Button <> MouseButtons.Left Then
                Cursor = If(SplitterAt(e.Location) < 0, Cursors.Default, If(dir = Orientation.Vertical, Cursors.VSplit, Cursors.HSplit))
                Return
            End If
            Dim list = Shown(), delta = v - dragAt
            If drag >= list.Count - 1 Then Return
            Dim a = TryCast(list(drag), ISplitPanel), b = TryCast(list(drag + 1), ISplitPanel)
            Dim target = If(Fixed(list(drag)) IsNot Nothing OrElse Fixed(list(drag + 1)) Is Nothing, a, b)
            If target Is Nothing Then Return
            Dim len = Math.Max(0, Length(CType(target, Control)) + If(target Is a, delta, -delta))
            target.SizeInfo.AbsoluteSize = If(dir = Orientation.Vertical, New Size(len, 0), New Size(0, len))
            target.SizeInfo.SizeMode = Docking.SplitPanelSizeMode.Absolute
            dragAt = v
        End Sub
    End Class

End Namespace
