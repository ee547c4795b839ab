' Stand-in for the in-house common DB object (clsCommDB): reads the settings file from the
' program's folder, opens the database that the settings name (PostgreSQL in place of Oracle),
' gives the database's date and time, reads messages and writes the start and end log lines.
Imports System.IO
Imports System.Xml.Serialization
Imports Oracle.DataAccess.Client

Namespace clsCommDB
    ''' <summary>
    ''' The settings file, Setting.xml in the program's folder: one element a setting.
    ''' </summary>
    Public Class clsXml初期設定
        Public Xml会社 As String
        Public Xml店舗 As String
        Public Xml名称 As String
        Public Xml端末 As String
        Public Xml端末名称 As String
        Public Xml担当者 As String
        Public Xml複数起動 As String
        Public Xmlオラクル As String
        Public XmlCSV_READ_PATH As String
        Public XmlCSV_READ_PATHLast As String
        Public XmlCSV_READ_Last As String
        Public XmlCSV_WRITE_PATH As String
        Public XmlCSV_WRITE_PATHLast As String
        Public XmlCSV_WRITE_Last As String
        Public XmlEXCEL_PATH As String
        Public XmlPDF_PATH As String
        Public XmlLOG_PATH As String
        Public XmlLOG As String
        Public Xml端末Level As String
        Public Xml担当Level As String
        Public XmlメンテMode As String
        Public Xml実行チェック As String
        Public XmlSuperPassWord As String
        Public XmlPrintNo As String
        Public Xml検索 As String
        Public Xml処理店舗 As String
        Public Xmlプリンター As String
        Public Xml週開始曜日 As String
        Public XmlMATE As String
    End Class

    Public Class mclsCommDB
        Private Const C_SettingFile As String = "Setting.xml"

        Public mstrPATH As String
        Public Xml初期設定 As New clsXml初期設定
        Public mcnnMate As New OracleConnection
        Public mintSYSDATE As Integer
        Public mintSYSDATE_Time As Integer
        Public mstrMsg_1 As String = ""
        Public mbln起動終了No_Log As Boolean

        ''' <summary>
        ''' Reads the settings file; False when it is missing or unreadable. blnLog asks for the start
        ''' log line.
        ''' </summary>
        Public Function pfc共通開始(ByVal blnLog As Boolean) As Boolean
            Try
                Using stream As New FileStream(Path.Combine(mstrPATH, C_SettingFile), FileMode.Open, FileAccess.Read)
                    Xml初期設定 = CType(New XmlSerializer(GetType(clsXml初期設定)).Deserialize(stream), clsXml初期設定)
                End Using
            Catch ex As Exception
                Return False
            End Try
            If blnLog Then subLog("開始")
            Return True
        End Function

        ''' <summary>
        ''' Opens a new connection to the database that Xmlオラクル names; False when it cannot.
        ''' </summary>
        Public Function pfcDBOpen() As Boolean
            mcnnMate = New OracleConnection
            Try
                mcnnMate.Connection.ConnectionString = Xml初期設定.Xmlオラクル
                mcnnMate.Connection.Open()
            Catch ex As Exception
                Return False
            End Try
            Return True
        End Function

        ''' <summary>
        ''' The database's date (yyyyMMdd) and time (HHmmss); False when it cannot be read.
        ''' </summary>
        Public Function pfcGetSysdate() As Boolean
            Try
                Using cmd = mcnnMate.Command("SELECT to_char(LOCALTIMESTAMP, 'YYYYMMDD'), to_char(LOCALTIMESTAMP, 'HH24MISS')"),
                      reader = cmd.ExecuteReader()
                    reader.Read()
                    mintSYSDATE = CInt(reader.GetString(0))
                    mintSYSDATE_Time = CInt(reader.GetString(1))
                End Using
            Catch ex As Exception
                Return False
            End Try
            Return True
        End Function

        ''' <summary>
        ''' Reads message (intNo1, intNo2) of the message table into mstrMsg_1; False when there is none.
        ''' </summary>
        Public Function FncGET_MSG(ByVal intNo1 As Integer, ByVal intNo2 As Integer) As Boolean
            Try
                Using cmd = mcnnMate.Command("SELECT msg1 FROM msg WHERE no1 = @p0 AND no2 = @p1", intNo1, intNo2)
                    Dim objMsg As Object = cmd.ExecuteScalar()
                    If objMsg Is Nothing OrElse IsDBNull(objMsg) Then Return False
                    mstrMsg_1 = CStr(objMsg)
                End Using
            Catch ex As Exception
                Return False
            End Try
            Return True
        End Function

        Public Sub psb共通終了()
            subLog("終了")
        End Sub

        ''' <summary>
        ''' One line in the day's log file under XmlLOG_PATH, when XmlLOG is "1" and the caller has not
        ''' switched the start and end lines off.
        ''' </summary>
        Private Sub subLog(ByVal strWhat As String)
            If Xml初期設定.XmlLOG <> "1" OrElse mbln起動終了No_Log Then Exit Sub
            Try
                Directory.CreateDirectory(Xml初期設定.XmlLOG_PATH)
                File.AppendAllText(Path.Combine(Xml初期設定.XmlLOG_PATH, Now.ToString("yyyyMMdd") & ".log"),
                                   Now.ToString("yyyy/MM/dd HH:mm:ss") & " " & strWhat & " " & Xml初期設定.Xml端末名称 & vbCrLf)
            Catch ex As IOException
            End Try
        End Sub
    End Class
End Namespace
