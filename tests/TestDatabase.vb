Imports System.Threading

<Assembly: Apartment(ApartmentState.STA)>
<Assembly: NonParallelizable>

''' <summary>
''' A fresh working database for each test, copied from the template that the build makes from
''' src/OBDERA.sql, and pointed at by the CSObdeRa setting that the table adapters read.
''' </summary>
Public Module TestDatabase
    Public ReadOnly Property Template As String
        Get
            Return AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c) & "\OBDERA.FDB"
        End Get
    End Property

    Public Function NewDatabase() As String
        Dim db As String = Path.Combine(Path.GetTempPath(), "obdera-test-" & Guid.NewGuid().ToString("N") & ".fdb")
        File.Copy(Template, db)
        Dim cs As String = "character set=WIN1251;data source=localhost;initial catalog=" & db & ";user id=SYSDBA;password=masterkey;Pooling=false;server type=1"
        Global.ObdeRa.My.MySettings.Default("CSObdeRa") = cs
        Return cs
    End Function

    Public Function Scalar(cs As String, sql As String) As Object
        Using conn As New FbConnection(cs)
            conn.Open()
            Using cmd As New FbCommand(sql, conn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function
End Module

''' <summary>Puts the template database where the program's Load looks for it, beside the test host.</summary>
<SetUpFixture>
Public Class TemplateSetup
    <OneTimeSetUp>
    Public Sub PlaceTemplate()
        Dim target As String = Application.StartupPath & "\OBDERA.FDB"
        If File.GetLastWriteTime(target) < File.GetLastWriteTime(Template) Then File.Copy(Template, target, True)
    End Sub
End Class
