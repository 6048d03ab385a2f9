' Stand-in for Telerik UI for WinForms docking (RadDock and its windows). Written for this project
' from its callers in src/: tab strips are TabControls, dock windows are their TabPages, and hiding
' a window takes its tab out of the strip until it is shown again.

Namespace Telerik.WinControls.UI.Docking

    Public Enum DockState
        Docked
        TabbedDocument
        Hidden
    End Enum

    Public Enum SplitPanelSizeMode
        Auto
        Absolute
        Fill
    End Enum

    ''' <summary>Fills the dock with the split container added to it; AddDocument shows documents.</summary>
    Public Class RadDock
        Inherits RadControl
        Public Property MainDocumentContainer As DocumentContainer

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            e.Control.Dock = DockStyle.Fill
        End Sub

        ''' <summary>Shows the document as a tab of the main document strip and selects it.</summary>
        Public Sub AddDocument(doc As DocumentWindow)
            Dim strip = MainDocumentContainer?.Controls.OfType(Of DocumentTabStrip)().FirstOrDefault()
            If strip IsNot Nothing AndAlso doc.Parent IsNot strip Then
                doc.Parent?.Controls.Remove(doc)
                doc.Strip = strip
            End If
            doc.DockState = DockState.TabbedDocument
            doc.Select()
        End Sub
    End Class

    Public Class DocumentContainer : Inherits RadSplitContainer : End Class

    ''' <summary>A strip of dock window tabs; it remembers each window added to it.</summary>
    Public MustInherit Class DockTabStrip
        Inherits TabControl
        Implements ISplitPanel
        Public ReadOnly Property SizeInfo As SplitPanelSizeInfo Implements ISplitPanel.SizeInfo

        Protected Sub New()
            SizeInfo = New SplitPanelSizeInfo(Me)
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim w = TryCast(e.Control, DockWindow)
            If w IsNot Nothing Then
                w.Strip = Me
                If w.DockState = DockState.Hidden Then TabPages.Remove(w)
            End If
            Relayout()
        End Sub

        Protected Overrides Sub OnControlRemoved(e As ControlEventArgs)
            MyBase.OnControlRemoved(e)
            Relayout()
        End Sub

        Private Sub Relayout()
            Dim p = Parent
            While TypeOf p Is RadSplitContainer
                p.PerformLayout()
                p = p.Parent
            End While
        End Sub
    End Class

    Public Class DocumentTabStrip : Inherits DockTabStrip : End Class
    Public Class ToolTabStrip : Inherits DockTabStrip : End Class

    Public MustInherit Class DockWindow
        Inherits TabPage
        Friend Strip As DockTabStrip
        Private state As DockState

        Protected Sub New(state As DockState)
            Me.state = state
        End Sub

        ''' <summary>Hidden takes the tab out of its strip; any other state puts it back.</summary>
        Public Property DockState As DockState
            Get
                Return state
            End Get
            Set(value As DockState)
                state = value
                If value = DockState.Hidden Then
                    If TypeOf Parent Is DockTabStrip Then
                        Strip = CType(Parent, DockTabStrip)
                        Strip.TabPages.Remove(Me)
                    End If
                ElseIf Parent Is Nothing AndAlso Strip IsNot Nothing Then
                    Strip.TabPages.Add(Me)
                End If
            End Set
        End Property

        ''' <summary>Makes this the selected tab of its strip.</summary>
        Public Shadows Sub [Select]()
            Dim tabs = TryCast(Parent, TabControl)
            If tabs IsNot Nothing Then tabs.SelectedTab = Me
        End Sub
    End Class

    Public Class DocumentWindow
        Inherits DockWindow
        Public Sub New()
            MyBase.New(DockState.TabbedDocument)
        End Sub
    End Class

    Public Class ToolWindow
        Inherits DockWindow
        Public Sub New()
            MyBase.New(DockState.Docked)
        End Sub

        ''' <summary>Shows a hidden tool window again in its strip and selects it.</summary>
        Public Shadows Sub Show()
            DockState = DockState.Docked
            [Select]()
        End Sub
    End Class

End Namespace
