' Replacement for the maker's common database library (clsCommDB): the settings file, the
' connection, the database clock, the message table and the log file.
Imports System.IO
Imports System.Xml.Serialization
Imports Oracle.DataAccess.Client

Namespace clsCommDB

    Public Class mclsCommDB
        Public Structure XmlData
            Dim Xml会社 As String
            Dim Xml店舗 As String
            Dim Xml名称 As String
            Dim Xml端末 As String
            Dim Xml端末名称 As String
            Dim Xml担当者 As String
            Dim Xml複数起動 As String
            Dim Xmlオラクル As String
            Dim XmlCSV_READ_PATH As String
            Dim XmlCSV_READ_PATHLast As String
            Dim XmlCSV_READ_Last As String
            Dim XmlCSV_WRITE_PATH As String
            Dim XmlCSV_WRITE_PATHLast As String
            Dim XmlCSV_WRITE_Last As String
            Dim XmlEXCEL_PATH As String
            Dim XmlPDF_PATH As String
            Dim XmlLOG_PATH As String
            Dim XmlLOG As String
            Dim Xml端末Level As String
            Dim Xml担当Level As String
            Dim XmlメンテMode As String
            Dim Xml実行チェック As String
            Dim XmlSuperPassWord As String
            Dim XmlPrintNo As String
            Dim Xml検索 As String
            Dim Xml処理店舗 As String
            Dim XmlMATE As String
        End Structure

        Public mstrPATH As String = ""
        Public Xml初期設定 As XmlData
        Public mcnnMate As OracleConnection
        Public gintSYS_TYPE As Integer
        Public mstrSYSTEM_DIR As String = ""
        Public mintSYSDATE As Integer
        Public mintSYSDATE_Time As Integer
        Public mstrMsg_1 As String = ""
        Public mstrMsg_2 As String = ""

        Private ReadOnly mobjSerializer As New XmlSerializer(GetType(XmlData))

        Private ReadOnly Property 初期設定_File As String
            Get
                Return Path.Combine(mstrPATH, "INI", "初期設定.xml")
            End Get
        End Property

        ''' <summary>Reads the settings file into Xml初期設定; False when it cannot be read.</summary>
        Public Function pfc共通開始(ByVal objForm As Object) As Boolean
            Try
                Using rdr As New StreamReader(初期設定_File)
                    Xml初期設定 = CType(mobjSerializer.Deserialize(rdr), XmlData)
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>Writes Xml初期設定 back to the settings file.</summary>
        Public Sub psb共通終了()
            Using wtr As New StreamWriter(初期設定_File, False)
                mobjSerializer.Serialize(wtr, Xml初期設定)
            End Using
        End Sub

        ''' <summary>Opens mcnnMate with the connection string of the settings; False when it fails.</summary>
        Public Function pfcDBOpen() As Boolean
            Try
                mcnnMate = New OracleConnection(Xml初期設定.Xmlオラクル)
                mcnnMate.Open()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>Takes today's date (yyyymmdd) and time (hhmmss) from the database.</summary>
        Public Sub pfcGetSysdate()
            Dim drw As DataRow = mcnnMate.Query("SELECT CAST(to_char(now(), 'YYYYMMDD') AS integer), CAST(to_char(now(), 'HH24MISS') AS integer)").Rows(0)
            mintSYSDATE = CInt(drw(0))
            mintSYSDATE_Time = CInt(drw(1))
        End Sub

        ''' <summary>Reads messages intMsg1 and intMsg2; True when the first one exists.</summary>
        Public Function FncGET_MSG(ByVal intMsg1 As Integer, ByVal intMsg2 As Integer) As Boolean
            mstrMsg_1 = fncMsg(intMsg1)
            mstrMsg_2 = fncMsg(intMsg2)
            Return mstrMsg_1 IsNot Nothing
        End Function

        Private Function fncMsg(ByVal intNo As Integer) As String
            Dim dtb As DataTable = mcnnMate.Query("SELECT msg FROM msgmf WHERE no = @p0", intNo)
            If dtb.Rows.Count = 0 Then Return Nothing
            Return CStr(dtb.Rows(0)(0))
        End Function

        ''' <summary>Appends a dated line to the log file that the settings name.</summary>
        Public Sub psbログ出力(ByVal strText As String)
            Dim strDir As String = Path.Combine(mstrPATH, Xml初期設定.XmlLOG_PATH)
            Directory.CreateDirectory(strDir)
            File.AppendAllText(Path.Combine(strDir, Xml初期設定.XmlLOG), Now.ToString("yyyy/MM/dd HH:mm:ss") & " " & strText & vbCrLf)
        End Sub
    End Class

End Namespace
