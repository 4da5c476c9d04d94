Namespace PRIMA
Public Class CommonDbTests
    ''' <summary>
    ''' Points common.m_cDB2 at a new random file in the temp folder, opens it and fills item with
    ''' three rows. Each test therefore starts from the same known data, A1=100, A2=200 and A3=300.
    ''' </summary>
    Private Shared Sub OpenNewDatabase()
        common.m_cDB2 = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() + ".sqlite")
        Assert.True(common_db.SQLiteConectOpen())
        common_db.SQLiteInsert("CREATE TABLE item (asin TEXT, price INTEGER)", "")
        common_db.SQLiteInsert("INSERT INTO item VALUES ('A1', 100), ('A2', 200), ('A3', 300)", "")
    End Sub

    <Fact>
    Public Sub Local_database_is_written_read_by_two_readers_at_once_and_vacuumed()
        OpenNewDatabase()

        Assert.True(common_db.SQLiteUpdate("UPDATE item SET price = 150 WHERE asin = 'A1'", ""))
        Assert.True(common_db.SQLiteDelete("DELETE FROM item WHERE asin = 'A3'"))
        ' SQLiteSelect fills DataReader and SQLiteSelect2 fills DataReader2, and both stay open on
        ' one connection. Both queries sort by asin, so the rows pair up.
        Assert.True(common_db.SQLiteSelect("SELECT asin FROM item ORDER BY asin"))
        Assert.True(common_db.SQLiteSelect2("SELECT price FROM item ORDER BY asin"))
        Dim rows As New List(Of String)
        ' The non-short-circuit And advances both readers on every pass. After the update and the
        ' delete, the loop yields A1=150 and then A2=200.
        Do While common_db.DataReader.Read() And common_db.DataReader2.Read()
            rows.Add(common_db.DataReader("asin") & "=" & common_db.DataReader2("price"))
        Loop
        ' Both readers are closed before the vacuum, because a vacuum with a reader still open is
        ' expected to fail.
        common_db.DataReader.Close()
        common_db.DataReader2.Close()

        Assert.Equal({"A1=150", "A2=200"}, rows)
        Assert.True(common_db.SQLiteVacuum())
        Assert.True(common_db.SQLiteDisConect())
        Assert.True(New FileInfo(common.m_cDB2).Length > 0)
    End Sub

    <Fact>
    Public Sub SQLiteVacuum_with_a_reader_still_open_shows_the_error_and_answers_False()
        OpenNewDatabase()
        common_db.SQLiteSelect("SELECT asin FROM item")
        common_db.DataReader.Read()
        Dim shown As Integer

        ' Expects the vacuum to show exactly one message box and answer False.
        Assert.False(CloseBoxes(Function() common_db.SQLiteVacuum(), shown))

        Assert.Equal(1, shown)
        common_db.DataReader.Close()
        common_db.SQLiteDisConect()
    End Sub

    <Fact>
    Public Sub SQLiteDelete_with_bad_SQL_shows_the_error_and_answers_False()
        OpenNewDatabase()
        Dim shown As Integer

        Assert.False(CloseBoxes(Function() common_db.SQLiteDelete("DELETE FROM nowhere"), shown))

        Assert.Equal(1, shown)
        common_db.SQLiteDisConect()
    End Sub

    <Fact>
    Public Sub A_second_SQLiteDisConect_shows_two_boxes_and_answers_False()
        OpenNewDatabase()
        Assert.True(common_db.SQLiteDisConect())
        Dim shown As Integer

        ' Disconnecting a connection that is already closed is expected to show two boxes, not
        ' one.
        Assert.False(CloseBoxes(Function() common_db.SQLiteDisConect(), shown))

        Assert.Equal(2, shown)
    End Sub

    <Fact>
    Public Sub SQLiteConectOpen_on_a_file_in_a_missing_folder_answers_False()
        ' The random folder is never created, so the file's parent folder does not exist.
        common.m_cDB2 = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName(), "PRIMA_DB.sqlite")
        Dim shown As Integer

        Assert.False(CloseBoxes(Function() common_db.SQLiteConectOpen(), shown))

        Assert.Equal(1, shown)
    End Sub
End Class
End Namespace
