Namespace PRIMA
Module Main
	Sub main()
        common.m_cDB2 = common.m_cDB
        ' Disconnects only when the open succeeded; a failed open leaves nothing to close.
        If common_db.SQLiteConectOpen() Then common_db.SQLiteDisConect()
    End Sub
End Module
End Namespace
