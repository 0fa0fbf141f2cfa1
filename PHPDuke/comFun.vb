Imports System.IO
Imports Finisar.SQLite

''' <summary>
''' What the forms share: the database connection and command, the error message, the FTP log's
''' path and the built-in functions that the editors offer to complete.
''' </summary>
Module comFun
    ''' <summary>
    ''' The database lies beside the program. It is made from PHPDuke.sql the first time it is
    ''' opened.
    ''' </summary>
    Friend ReadOnly DB_PATH As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PHPDuke.db")
    Friend ReadOnly LOGFILE_PATH As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ftp.log")
    Friend ReadOnly ACCOUNTS_PATH As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Accounts.xml")

    Friend SQCN As New SQLiteConnection("Data Source=" & DB_PATH & ";Version=3;")
    Friend SQCMD As New SQLiteCommand

    ''' <summary>
    ''' The Completeitem of each built-in function, keyed by its lowercased name.
    ''' </summary>
    Friend FuncDetails As New Collection
    ''' <summary>
    ''' The name of each built-in function, keyed and sorted by its lowercased name.
    ''' </summary>
    Friend FuncList As New SortedList(Of String, String)

    ''' <summary>
    ''' Opens SQCN, and gives it to SQCMD.
    ''' </summary>
    Friend Sub ConnectionOpen()
        Dim isNew As Boolean = Not File.Exists(DB_PATH)
        If SQCN.State <> ConnectionState.Open Then SQCN.Open()
        SQCMD.Connection = SQCN
        If isNew Then
            SQCMD.CommandText = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PHPDuke.sql"))
            SQCMD.ExecuteNonQuery()
        End If
    End Sub

    ''' <summary>
    ''' Opens a file with the program that the system gives its kind. Mono's Process.Start does not
    ''' hand a document to an opener on Linux, so there xdg-open is started itself.
    ''' </summary>
    Friend Sub OpenWithItsProgram(ByVal filename As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", """" & filename & """")
        Else
            Process.Start(filename)
        End If
    End Sub

    ''' <summary>
    ''' Shows an error to the user.
    ''' </summary>
    Friend Sub DE(ByVal ex As Exception)
        MsgBox(ex.Message, MsgBoxStyle.Critical, "PHPDuke")
    End Sub
End Module

''' <summary>
''' The status bar's messages: S shows each one's name, with spaces for the underscores.
''' </summary>
Friend Enum Messages
    Ready
    Starting_browser
    Opening_project
    Running_PHP
End Enum

''' <summary>
''' A built-in function: its name, how it is called and what it does.
''' </summary>
Friend Class Completeitem
    Friend Funcname As String
    Friend Usage As String
    Friend Description As String
End Class
