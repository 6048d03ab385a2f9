' Stand-in for the Telerik UI for WinForms menu and status strip. Written for this project from its
' callers in src/: RadMenu shows a MenuStrip, RadStatusStrip a StatusStrip, and every item a
' ToolStripItem whose click raises the item's Click.

Namespace Telerik.WinControls

    ''' <summary>Items of a menu, menu item or status strip; adding one shows its ToolStripItem.</summary>
    Public Class RadItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of RadItem)
        Private ReadOnly target As ToolStripItemCollection
        Friend Sub New(target As ToolStripItemCollection)
            Me.target = target
        End Sub
        Public Sub AddRange(items As RadItem())
            For Each it In items
                Add(it)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As RadItem)
            MyBase.InsertItem(index, item)
            target.Insert(index, item.Tool)
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As RadItem)
            target.Remove(Me(index).Tool)
            MyBase.SetItem(index, item)
            target.Insert(index, item.Tool)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            target.Remove(Me(index).Tool)
            MyBase.RemoveItem(index)
        End Sub
        Protected Overrides Sub ClearItems()
            For Each it In Me
                target.Remove(it.Tool)
            Next
            MyBase.ClearItems()
        End Sub
    End Class

End Namespace

Namespace Telerik.WinControls.UI

    Public Class RadMenu
        Inherits RadControl
        Private ReadOnly strip As New MenuStrip With {.Dock = DockStyle.Fill}
        Public ReadOnly Property Items As New RadItemCollection(strip.Items)
        Public Sub New()
            Controls.Add(strip)
            Dock = DockStyle.Top
            Height = strip.Height
        End Sub

        Public Class RadMenuRootElement
        End Class
    End Class

    Public Class RadMenuItem
        Inherits RadItem
        Public ReadOnly Property Items As New RadItemCollection(CType(Tool, ToolStripMenuItem).DropDownItems)
        Protected Overrides Function CreateTool() As ToolStripItem
            Return New ToolStripMenuItem
        End Function
    End Class

    Public Class RadMenuSeparatorItem
        Inherits RadItem
        Protected Overrides Function CreateTool() As ToolStripItem
            Return New ToolStripSeparator
        End Function
    End Class

    Public Class RadStatusStrip
        Inherits RadControl
        Private ReadOnly strip As New StatusStrip With {.Dock = DockStyle.Fill}
        Public ReadOnly Property Items As New RadItemCollection(strip.Items)
        Public Sub New()
            Controls.Add(strip)
            Dock = DockStyle.Bottom
            Height = strip.Height
        End Sub
    End Class

    Public Class RadLabelElement
        Inherits RadItem
        Protected Overrides Function CreateTool() As ToolStripItem
            Return New ToolStripStatusLabel
        End Function
    End Class

    Public Class RadButtonItem
        Inherits RadItem
        Protected Overrides Function CreateTool() As ToolStripItem
            Return New ToolStripButton
        End Function
    End Class

    Public Class RadButtonElement : Inherits RadButtonItem : End Class

    Public Class CommandBarSeparator
        Inherits RadItem
        Protected Overrides Function CreateTool() As ToolStripItem
            Return New ToolStripSeparator
        End Function
    End Class

    ''' <summary>A progress bar; Value1 is the bar shown, Value2 a second count kept alongside.</summary>
    Public Class RadProgressBarElement
        Inherits RadItem
        ''' <summary>
        ''' Value2 is only stored in this stub and is never drawn, whereas Telerik's progress bar
        ''' shows Value2 as a second indicator.
        ''' </summary>
        Public Property Value2 As Integer
        Protected Overrides Function CreateTool() As ToolStripItem
            Return New ToolStripProgressBar
        End Function
        Private ReadOnly Property Bar As ToolStripProgressBar
            Get
                Return CType(Tool, ToolStripProgressBar)
            End Get
        End Property
        Public Property Maximum As Integer
            Get
                Return Bar.Maximum
            End Get
            Set(value As Integer)
                Bar.Maximum = value
            End Set
        End Property
        Public Property Value1 As Integer
            Get
                Return Bar.Value
            End Get
            Set(value As Integer)
                Bar.Value = value
            End Set
        End Property
    End Class

End Namespace
