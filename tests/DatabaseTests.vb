Imports ObdeRa
Imports ObdeRa.DSObdeRaTableAdapters

''' <summary>The typed data set and its table adapters against a real embedded database.</summary>
Public Class DatabaseTests
    <Test>
    Public Sub AdaptersInsertFillAndUpdateAnEditedRow()
        ' Each test gets its own empty database.
        NewDatabase()
        Dim adapter As New SHOPDETAILSTableAdapter()
        adapter.Insert(1, "Rosebank", "SRV1", "10.0.0.1", "shop@example.com", "12", 1, "Ann")
        Dim ds As New DSObdeRa()
        ' Fill returns the number of rows it loaded.
        Assert.AreEqual(1, adapter.Fill(ds.SHOPDETAILS))
        Dim row As DSObdeRa.SHOPDETAILSRow = CType(ds.SHOPDETAILS.Rows(0), DSObdeRa.SHOPDETAILSRow)
        Assert.AreEqual("Rosebank", row.SD_NAME)
        row.SD_MANAGER = "Ben"
        row.SD_ACTIVE = 0
        ' Update writes the edited row back and returns the rows affected.
        Assert.AreEqual(1, adapter.Update(ds.SHOPDETAILS))
        Dim again As DSObdeRa.SHOPDETAILSRow = CType(adapter.GetData().Rows(0), DSObdeRa.SHOPDETAILSRow)
        Assert.AreEqual("Ben", again.SD_MANAGER)
        ' SD_ACTIVE is a Short column, hence the 0S literal.
        Assert.AreEqual(0S, again.SD_ACTIVE)
    End Sub

    <Test>
    Public Sub GeneratorsGiveIdsToRowsInsertedWithoutOne()
        Dim cs As String = NewDatabase()
        ' The inserts leave out ZN_ID, so the database must give it.
        Scalar(cs, "insert into ZONES(ZN_ZONECODE, ZN_BINCODE, ZN_PRODUCTCODE, ZN_PRODUCTQTY) values('1', 'BIN000001', 'P1001', 2)")
        Scalar(cs, "insert into ZONES(ZN_ZONECODE, ZN_BINCODE, ZN_PRODUCTCODE, ZN_PRODUCTQTY) values('1', 'BIN000001', 'P1002', 3)")
        Dim ids = New ZONESTableAdapter().GetData().Rows.Cast(Of DSObdeRa.ZONESRow)().Select(Function(r) r.ZN_ID)
        ' The ids are sorted because the order GetData returns is not relied on.
        Assert.AreEqual(New Integer() {1, 2}, ids.OrderBy(Function(i) i).ToArray())
    End Sub
End Class
