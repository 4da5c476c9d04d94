' Wraps one shared SQLite connection and two shared data readers in static methods.
' SQLiteConectOpen must run first, building conn from the path in common.m_cDB2; the select,
' insert, update, delete and vacuum methods each create a command on conn and run the given SQL
' text, and SQLiteDisConect closes and clears it. Select results stay in DataReader or DataReader2
' for callers to read, so two result sets can be open at once.
Option Explicit On
Imports System.DateTime
Imports System.Data.SQLite
Imports System.Management



Namespace PRIMA
Public Class common_db

    ''' <summary>
    ''' Declared without a type, so conn is Object and its members are late-bound at run time; it is
    ''' Nothing after SQLiteDisConect until reopened.
    ''' </summary>
    Public Shared conn = New SQLiteConnection
    Public Shared DataReader As SQLiteDataReader
    Public Shared DataReader2 As SQLiteDataReader


    Public Shared Function SQLiteConectOpen() As Boolean
        Try

            conn = New SQLiteConnection

            conn.ConnectionString = "Data Source=" + common.m_cDB2 + ";Version=3;"

            conn.Open()

        Catch ex As Exception
            MsgBox("エラーSQLiteConectOpen:" + ex.ToString)
            Return False
        End Try

        Return True
    End Function

    Public Shared Function SQLiteDisConect() As Boolean
        Try
            conn.close()
            conn.dispose()
            conn = Nothing

        Catch ex As Exception
            MsgBox("エラーSQLiteDisConect:" + ex.ToString)
            MsgBox("ローカルDBへの切断に失敗しました。", MsgBoxStyle.Critical)
            Return False
        End Try

        Return True
    End Function

    Public Shared Function SQLiteSelect(ByVal strSQL As String) As Boolean
        ' The reader outlives the disposed command and stays on the shared field; the function
        ' returns True or lets an exception escape to the caller.
        Using cmd As SQLiteCommand = conn.CreateCommand
            cmd.CommandText = strSQL

            ' SQL実行

            common_db.DataReader = cmd.ExecuteReader()
        End Using

        SQLiteSelect = True
    End Function

    Public Shared Function SQLiteSelect2(ByVal strSQL As String) As Boolean
        Using cmd As SQLiteCommand = conn.CreateCommand
            cmd.CommandText = strSQL

            ' SQL実行

            common_db.DataReader2 = cmd.ExecuteReader()
        End Using

        SQLiteSelect2 = True
    End Function

    Public Shared Function SQLiteInsert(ByVal strSQL As String, ByVal strdNum As String) As Boolean
        Using cmd As SQLiteCommand = conn.CreateCommand
            cmd.CommandText = strSQL

            cmd.ExecuteNonQuery()
        End Using

        SQLiteInsert = True
    End Function

    Public Shared Function SQLiteUpdate(ByVal strSQL As String, ByVal strdNum As String) As Boolean

        Using cmd As SQLiteCommand = conn.CreateCommand
            cmd.CommandText = strSQL

            cmd.ExecuteNonQuery()
        End Using

        SQLiteUpdate = True
    End Function

    ''' <summary>
    ''' Unlike the select, insert and update methods, this and SQLiteVacuum catch failures, show a
    ''' message box and return False.
    ''' </summary>
    Public Shared Function SQLiteDelete(ByVal strSQL As String) As Boolean
        Try

            Using cmd As SQLiteCommand = conn.CreateCommand
                cmd.CommandText = strSQL

                cmd.ExecuteNonQuery()
            End Using

        Catch ex As Exception
            MsgBox("エラーSQLiteDelete:" + ex.ToString)
            Return False
        End Try

        Return True
    End Function

    Public Shared Function SQLiteVacuum() As Boolean
        Try

            Using cmd As SQLiteCommand = conn.CreateCommand
                cmd.CommandText = "Vacuum"

                cmd.ExecuteNonQuery()
            End Using

        Catch ex As Exception
            MsgBox("エラーSQLiteVacuum:" + ex.ToString)
            Return False
        End Try
        Return True
    End Function

End Class
End Namespace
