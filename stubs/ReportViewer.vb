' Stand-in for Microsoft ReportViewer for WinForms (no registry serves it here). Written for this
' project from its callers in src/, which only place the viewer and refresh it; no report is
' defined, so there is nothing to render.

Namespace Microsoft.Reporting.WinForms

    Public Class ReportViewer
        Inherits Control

        Public Sub RefreshReport()
            Invalidate()
        End Sub
    End Class

End Namespace
