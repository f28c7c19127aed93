Option Explicit On

Imports Oracle.DataAccess.Client

Namespace clsCommDB

    ''' <summary>
    ''' Common processing: the settings file, start and end, the database connection and date,
    ''' messages and the error log.
    ''' </summary>
    Public Class mclsCommDB

        Private Const C_INI As String = "\INI\初期設定.XML"

        '設定ファイル情報項目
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
            Dim Xml下代表示 As String
        End Structure

        Public Xml初期設定 As XmlData
        Public mstrPATH As String
        Public mcnnMate As New OracleConnection
        Public mintSYSDATE As Integer
        Public mintSYSDATE_Time As Integer
        Public mstrMsg_1 As String
        Public mstrMsg_2 As String

        Private mblnRead As Boolean = False
        Private ReadOnly mobjSerializer As New System.Xml.Serialization.XmlSerializer(GetType(XmlData))
        Private ReadOnly mobjShift_JIS As Encoding = Encoding.GetEncoding("Shift_JIS")

        ''' <summary>Reads the settings file under mstrPATH; False when it is missing or cannot be read.</summary>
        Public Function pfc共通開始(ByVal objOwner As Object) As Boolean
            Try
                Using objReader As New StreamReader(mstrPATH & C_INI, mobjShift_JIS)
                    Xml初期設定 = CType(mobjSerializer.Deserialize(objReader), XmlData)
                End Using
                mblnRead = True
            Catch ex As Exception
                mblnRead = False
            End Try
            Return mblnRead
        End Function

        ''' <summary>Writes the settings back, only when pfc共通開始 read them and the connection is open.</summary>
        Public Sub psb共通終了()
            If mblnRead = False OrElse mcnnMate.State <> ConnectionState.Open Then Exit Sub
            Using objWriter As New StreamWriter(mstrPATH & C_INI, False, mobjShift_JIS)
                mobjSerializer.Serialize(objWriter, Xml初期設定)
            End Using
        End Sub

        ''' <summary>Opens mcnnMate with the connection string of the settings; False when it cannot.</summary>
        Public Function pfcDBOpen() As Boolean
            Try
                mcnnMate.ConnectionString = Xml初期設定.Xmlオラクル
                mcnnMate.Open()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>The database's current date (yyyymmdd) and time (hhmmss).</summary>
        Public Sub pfcGetSysdate()
            Dim datNow As Date = CDate(FncSQL_Table(mcnnMate, "SELECT CURRENT_TIMESTAMP AS SYSDT FROM DUAL").Rows(0)("SYSDT"))
            mintSYSDATE = CInt(Format(datNow, "yyyyMMdd"))
            mintSYSDATE_Time = CInt(Format(datNow, "HHmmss"))
        End Sub

        ''' <summary>The texts of messages intMsg1 and intMsg2 into mstrMsg_1 and mstrMsg_2.</summary>
        Public Sub FncGET_MSG(ByVal intMsg1 As Integer, ByVal intMsg2 As Integer)
            mstrMsg_1 = FncSQL_Name(mcnnMate, "SELECT NM FROM MSG WHERE CD = :CD", intMsg1)
            mstrMsg_2 = FncSQL_Name(mcnnMate, "SELECT NM FROM MSG WHERE CD = :CD", intMsg2)
        End Sub

        ''' <summary>Appends a dated line with the program id and the statement to the error log.</summary>
        Public Sub psbログ出力ERR(ByVal strPGMID As String, ByVal strSQL As String, ByVal objEx As Object)
            Dim strFolder As String = Path.Combine(mstrPATH, If(Xml初期設定.XmlLOG_PATH, ""))
            Directory.CreateDirectory(strFolder)
            File.AppendAllText(Path.Combine(strFolder, "ERR.LOG"), Format(Now, "yyyy/MM/dd HH:mm:ss") & " " & strPGMID & " " & strSQL & vbCrLf, mobjShift_JIS)
        End Sub
    End Class

    Friend Module modDB
        ''' <summary>Runs a statement on cnn with values bound, in order, to its :NAME parameters.</summary>
        Friend Function FncSQL_Table(ByVal cnn As OracleConnection, ByVal strSQL As String, ByVal ParamArray values() As Object) As DataTable
            Dim dtb As New DataTable
            Dim objCmd As New OracleCommand With {.CommandText = strSQL, .Connection = cnn}
            Dim objNames As MatchCollection = Regex.Matches(strSQL, ":\w+")
            For i As Integer = 0 To values.Length - 1
                objCmd.Parameters.Add(objNames(i).Value, values(i))
            Next
            Using objReader As OracleDataReader = objCmd.ExecuteReader()
                dtb.Load(objReader)
            End Using
            Return dtb
        End Function

        ''' <summary>The first column of the first row as text; "" when there is no row.</summary>
        Friend Function FncSQL_Name(ByVal cnn As OracleConnection, ByVal strSQL As String, ByVal ParamArray values() As Object) As String
            Dim dtb As DataTable = FncSQL_Table(cnn, strSQL, values)
            Return If(dtb.Rows.Count = 0, "", CStr(dtb.Rows(0)(0)))
        End Function
    End Module

    ''' <summary>A master of the company: its connection, common object and index table.</summary>
    Public MustInherit Class mclsMaster
        Public mcnnMate As OracleConnection
        Public mobjcommDB As mclsCommDB
        Public mintKAISYA As Integer

        Protected MustOverride ReadOnly Property mstrIndexSQL As String

        ''' <summary>Adds the company's rows to the caller's table, in the order of its columns.</summary>
        Public Function fncSQL_DataTable_Index_Get(ByVal dtb As DataTable) As Boolean
            For Each objRow As DataRow In FncSQL_Table(mcnnMate, mstrIndexSQL, mintKAISYA).Rows
                dtb.Rows.Add(objRow.ItemArray)
            Next
            Return True
        End Function
    End Class
End Namespace
