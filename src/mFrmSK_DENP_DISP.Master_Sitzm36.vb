' Loads comma-separated heading text from Xml設定 into string arrays, builds code-to-name lookup
' tables for company gintIni会社, and shows one SITZM document in the mrsDENP grid. The query
' builders write their SQL into the shared mstrSQL fields from the gintIn… key values. The
' FncSQL_DataTable_EXEC family runs a statement on the shared mcmdMate/mcnnMate pair into one of
' several form-level DataTables. subSitzm36_Display reads mdtbData and needs the columns that
' subSitzm36_Make_SQL selects (DELDATEA, KOSU, HSDATE and so on), so mdtbData must hold that
' query's result before it runs. For each detail row it looks up names through gobjHINBAN and
' gobjBumon while it fills the grid.
Imports System.Windows.Forms
Imports Oracle.DataAccess.Client
Imports GrapeCity.Win.MultiRow
Imports common
Partial Public Class mFrmSK_DENP_DISP
    Inherits System.Windows.Forms.Form

    ''   共有宣言

    '   名称マスタテーブル

    '   店舗／仕入先集計

    ' 仮　2009/12/04

    ' 2009/12/04 175-01

    'ActiveX伝票ビュー用変数

    '   PM 20140407
    '   受注テーブル用のSQL（マスター連携）

    '   2020/07/20 店舗検索変更

    '   2020/05/07 add
    '   2020/05/07 add End

    '   2020/07/20 品番検索変更

#Region "Xml項目名称"
    '   押し解除セルタイトル

    '   押解除 ヘッダ項目 伝票区分
    '   押解除 ヘッダ項目 店舗
    '   押解除 ヘッダ項目 その他１
    '   押解除 ヘッダ項目 担当者
    '   押解除 ヘッダ項目 備考１
    '   押解除 ヘッダ項目 その他２
    '   押解除 ヘッダ項目 その他３
    '   押解除 ヘッダ項目 その他４
    '   押解除 ヘッダ項目 備考２
    '   押解除 ヘッダ項目 処理日付
    '   押解除 ヘッダ項目 伝票日付
    '   押解除 ヘッダ項目 伝票番号
    '   押解除 ヘッダ項目 その他５
    '   押解除 ヘッダ項目 その他６
    '   押解除 ヘッダ項目 その他７

    '   押解除明細 フリー項目	UR1	品番
    '   押解除明細 フリー項目	UR2	部門
    '   押解除明細 フリー項目	UR4	入数
    '   押解除明細 フリー項目	UR4	単価
    '   押解除明細 フリー項目	UR4	仕率
    '   押解除明細 フリー項目	UR4	金額
    '   押解除明細 フリー項目	UR4	手数料
    '   押解除明細 フリー項目	UR6	国際	
    '   押解除のTH項目削除
    '   押解除明細 フリー項目	UR7	個数
    '   押解除明細 フリー項目	UR8	仕入日	

    '   押解除明細 フリー項目	 UR4  単価

#End Region

    '   作成する検索条件用


    '   共通の定数宣言
    ''   NSサインオン用の定数
    Private Const mstrPGMID As String = "FrmDENP_DISP"

    ''' <summary>
    ''' Each Xml設定 string is split on commas and every piece is trimmed into a fixed-size array, so
    ''' the settings must hold at least as many items as each loop reads, or an
    ''' IndexOutOfRangeException is raised. Extra items are ignored.
    ''' </summary>
    Private Sub subXml_To_Array()
        Dim i As Integer
        Dim arr_Xml() As String


        '試用ユーザーガイドライン対応
        ''''  HEADER
        arr_Xml = Split(Xml設定.Xmlタイトル, ",", -1)
        ' The heading string needs at least C_検索 + 1 items, because the loop reads indexes 0
        ' through C_検索 inclusive.
        For i = 0 To C_検索
            strタイトル(i) = arr_Xml(i).Trim
        Next
        '試用ユーザーガイドライン対応END

        '   キー項目
        arr_Xml = Split(Xml設定.Xml伝票区分, ",", -1)
        ' Each header-field list is read at indexes 0 to 10, so every one of these settings must
        ' have at least 11 comma-separated entries.
        For i = 0 To 10
            str伝票区分(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.Xml店舗, ",", -1)
        For i = 0 To 10
            str店舗(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.Xmlその他, ",", -1)
        For i = 0 To 10
            strその他(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.Xml担当者, ",", -1)
        For i = 0 To 10
            str担当者(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.Xml備考, ",", -1)
        For i = 0 To 10
            str備考(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.Xmlその他2, ",", -1)
        For i = 0 To 10
            strその他2(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.Xmlその他3, ",", -1)
        For i = 0 To 10
            strその他3(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.Xmlその他4, ",", -1)
        For i = 0 To 10
            strその他4(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.Xml備考2, ",", -1)
        For i = 0 To 10
            str備考2(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.Xml処理日付, ",", -1)
        For i = 0 To 10
            str処理日付(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.Xml伝票日付, ",", -1)
        For i = 0 To 10
            str伝票日付(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.Xml伝票番号, ",", -1)
        For i = 0 To 10
            str伝票番号(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.Xmlその他5, ",", -1)
        For i = 0 To 10
            strその他5(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.Xmlその他6, ",", -1)
        For i = 0 To 10
            strその他6(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.Xmlその他7, ",", -1)
        For i = 0 To 10
            strその他7(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.XmlEL_33, ",", -1)
        ' The EL_ detail lists are read at indexes 0 to 15, so each needs at least 16 entries.
        For i = 0 To 15
            strEL_33(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.XmlEL_34, ",", -1)
        For i = 0 To 15
            strEL_34(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.XmlEL_36, ",", -1)
        For i = 0 To 15
            strEL_36(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.XmlEL_38_01, ",", -1)
        For i = 0 To 15
            strEL_38_01(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.XmlEL_38_03, ",", -1)
        For i = 0 To 15
            strEL_38_03(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.XmlEL_38_11, ",", -1)
        For i = 0 To 15
            strEL_38_11(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.XmlEL_38_12, ",", -1)
        For i = 0 To 15
            strEL_38_12(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.XmlEL_39, ",", -1)
        For i = 0 To 15
            strEL_39(i) = arr_Xml(i).Trim
        Next

        '   2020/11時点のXMLにTEND追加
        arr_Xml = Split(Xml設定.XmlEL_TENDER, ",", -1)
        ' Only indexes 1 to 5 are copied, so the tender setting needs at least 6 entries and its
        ' first entry is never stored in mstrTender.
        For i = 1 To 5
            mstrTender(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.XmlEL_40, ",", -1)
        For i = 0 To 15
            strEL_40(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.XmlEL_41, ",", -1)
        For i = 0 To 15
            strEL_41(i) = arr_Xml(i).Trim
        Next

        arr_Xml = Split(Xml設定.XmlEL_36_01, ",", -1)
        For i = 0 To 15
            strEL_36_01(i) = arr_Xml(i).Trim
        Next
    End Sub


    ''' <summary>
    ''' Builds the five lookup tables in a fixed order. Each builder adds columns to a table, so
    ''' this sequence can run only once for the life of those tables.
    ''' </summary>
    Private Sub subMF_Index_Get()
        Call subMF_Index_Get_Tenpo()
        Call subMF_Index_Get_Siire()
        Call subMF_Index_Get_Tanto()
        Call subMF_Index_Get_Bumon()
        Call subMF_Index_Get_SName()
    End Sub

    ''' <summary>
    ''' Gives gdtbTENPO an Integer CD primary-key column and a string NM column. It then has
    ''' gobjTenpo fill the table for company gintIni会社.
    ''' </summary>
    Private Sub subMF_Index_Get_Tenpo()
        Dim ColKeys(0) As DataColumn

        ' DataColumnCollection.Add throws DuplicateNameException if a column named CD already
        ' exists. A second call without a fresh table therefore fails at this point.
        ColKeys(0) = gdtbTENPO.Columns.Add("CD", GetType(Integer))
        ' As the primary key, CD must be unique within the table.
        gdtbTENPO.PrimaryKey = ColKeys

        gdtbTENPO.Columns.Add("NM", GetType(String))

        With gobjTenpo
            .mintKAISYA = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbTENPO)
        End With
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the Tenpo builder, for gdtbSIIRE filled by gobjSiire.
    ''' </summary>
    Private Sub subMF_Index_Get_Siire()
        Dim ColKeys(0) As DataColumn

        ColKeys(0) = gdtbSIIRE.Columns.Add("CD", GetType(Integer))
        gdtbSIIRE.PrimaryKey = ColKeys

        gdtbSIIRE.Columns.Add("NM", GetType(String))

        With gobjSiire
            .mintKAISYA = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbSIIRE)
        End With
    End Sub

    ''' <summary>
    ''' Follows the same pattern, but CD is a Long rather than an Integer, so TANTO codes wider than
    ''' Int32 fit.
    ''' </summary>
    Private Sub subMF_Index_Get_Tanto()
        Dim ColKeys(0) As DataColumn

        ColKeys(0) = gdtbTANTO.Columns.Add("CD", GetType(Long))
        gdtbTANTO.PrimaryKey = ColKeys

        gdtbTANTO.Columns.Add("NM", GetType(String))

        With gobjTanto
            .mintKAISYA = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbTANTO)
        End With
    End Sub


    ''' <summary>
    ''' 部門SQL取得処理
    ''' </summary>
    Private Sub subMF_Index_Get_Bumon()
        Dim ColKeys(0) As DataColumn

        ColKeys(0) = gdtbBUMON.Columns.Add("CD", GetType(Integer))
        gdtbBUMON.PrimaryKey = ColKeys

        gdtbBUMON.Columns.Add("NM", GetType(String))

        ' The company is set on gobjBumon before the fill, so the table holds only that company's
        ' rows.
        With gobjBumon
            .mintKaisya = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbBUMON)
        End With
    End Sub

    Private Sub subMF_Index_Get_SName()
        ' The array holds two columns, so the primary key is composite.
        Dim ColKeys(1) As DataColumn

        ' Names are keyed by the pair MAIN and SUB, so lookups need both values.
        ColKeys(0) = gdtbSNAME.Columns.Add("MAIN", GetType(Integer))
        ColKeys(1) = gdtbSNAME.Columns.Add("SUB", GetType(Long))
        gdtbSNAME.PrimaryKey = ColKeys

        gdtbSNAME.Columns.Add("NM", GetType(String))

        With gobjSName
            .mintKaisya = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbSNAME)
        End With
    End Sub
    ''' <summary>
    ''' Runs mstrSQL through the shared command and replaces the contents of mdtbData with the
    ''' result. It returns True on success and False after logging when any exception is raised.
    ''' </summary>
    Private Function FncSQL_DataTable_EXEC(ByVal mstrSQL As String) As Boolean
        Dim objOraReader As OracleDataReader = Nothing

        FncSQL_DataTable_EXEC = True
        ' The table is emptied before the query, so a failed query never leaves the previous
        ' document's rows behind.
        mdtbData.Clear()

        Try
            With mcmdMate
                .CommandText = mstrSQL
                ' mcmdMate is shared by all the Exec functions, so each call overwrites the
                ' CommandText left by the one before.
                .Connection = mcnnMate
            End With

            objOraReader = mcmdMate.ExecuteReader()
            mdtbData.Load(objOraReader, LoadOption.OverwriteChanges)

        Catch ex As Exception
            ' The exception is swallowed. The program id and the failing SQL text are logged, and
            ' callers learn of the failure only from the return value.
            gobjCommDB.psbログ出力ERR(mstrPGMID, mstrSQL, Nothing)
            FncSQL_DataTable_EXEC = False
        End Try

        ' The reader is closed after both the success path and the failure path, before the shared
        ' command is reused.
        If objOraReader Is Nothing Then
        Else
            objOraReader.Close()
        End If

        Return FncSQL_DataTable_EXEC

    End Function
    ''' <summary>
    ''' Same flow as FncSQL_DataTable_EXEC, but the result goes into mdtbData_MEISAI.
    ''' </summary>
    Private Function FncSQL_DataTable_EXEC_MEISAI(ByVal mstrSQL As String) As Boolean
        Dim objOraReader As OracleDataReader = Nothing

        FncSQL_DataTable_EXEC_MEISAI = True
        mdtbData_MEISAI.Clear()

        Try
            With mcmdMate
                .CommandText = mstrSQL
                .Connection = mcnnMate
            End With

            objOraReader = mcmdMate.ExecuteReader()
            mdtbData_MEISAI.Load(objOraReader, LoadOption.OverwriteChanges)

        Catch ex As Exception
            gobjCommDB.psbログ出力ERR(mstrPGMID, mstrSQL, Nothing)
            FncSQL_DataTable_EXEC_MEISAI = False
        End Try

        If objOraReader Is Nothing Then
        Else
            objOraReader.Close()
        End If

        Return FncSQL_DataTable_EXEC_MEISAI

    End Function
    ''' <summary>
    ''' Same flow again, loading into mdtbData_SITZT.
    ''' </summary>
    Private Function FncSQL_DataTable_EXEC_SITZT(ByVal mstrSQL As String) As Boolean
        Dim objOraReader As OracleDataReader = Nothing

        FncSQL_DataTable_EXEC_SITZT = True
        mdtbData_SITZT.Clear()

        Try
            With mcmdMate
                .CommandText = mstrSQL
                .Connection = mcnnMate
            End With

            objOraReader = mcmdMate.ExecuteReader()
            mdtbData_SITZT.Load(objOraReader, LoadOption.OverwriteChanges)

        Catch ex As Exception
            gobjCommDB.psbログ出力ERR(mstrPGMID, mstrSQL, Nothing)
            FncSQL_DataTable_EXEC_SITZT = False
        End Try

        If objOraReader Is Nothing Then
        Else
            objOraReader.Close()
        End If

        Return FncSQL_DataTable_EXEC_SITZT
    End Function

    ''' <summary>
    ''' Loads into mdtbtender. Note that mdtbData is also emptied on entry, so any rows held there
    ''' before this call are gone afterwards.
    ''' </summary>
    Private Function FncSQL_DataTable_EXEC_Tender(ByVal mstrSQL As String) As Boolean
        Dim objOraReader As OracleDataReader = Nothing

        FncSQL_DataTable_EXEC_Tender = True
        mdtbData.Clear()

        Try
            With mcmdMate
                .CommandText = mstrSQL
                .Connection = mcnnMate
            End With

            objOraReader = mcmdMate.ExecuteReader()
            ' mdtbtender is cleared only after ExecuteReader succeeds, so a statement that fails
            ' to execute leaves its earlier rows in place.
            mdtbtender.Clear()
            mdtbtender.Load(objOraReader, LoadOption.OverwriteChanges)

        Catch ex As Exception
            gobjCommDB.psbログ出力ERR(mstrPGMID, mstrSQL, Nothing)
            FncSQL_DataTable_EXEC_Tender = False
        End Try

        If objOraReader Is Nothing Then
        Else
            objOraReader.Close()
        End If

        Return FncSQL_DataTable_EXEC_Tender

    End Function

    '   2020/11 MATE_MASTER修正
    Private Sub subSitzm36_Make_SQL_T()

        ' Builds the SITZT header query for one document, selected by company, S_DATE, TENPO,
        ' KUBN, SIIRE and SEQ. The result is left in mstrSQL and its parts.
        mstrSQL = ""
        '       2023/02/13 DENP表示 add
        mstrSQL_Item = " SELECT "
        '   2023/04/09 区分追加
        mstrSQL_Item &= "  NVL(A.KUBN      ,0   ) AS KUBN  "
        mstrSQL_Item &= " ,NVL(A.TENPO     ,0   ) AS TENPO "

        mstrSQL_Item &= " ,NVL(A.SIIRE     ,0   ) AS SIIRE "
        mstrSQL_Item &= " ,NVL(A.TANTO     ,0   ) AS TANTO "
        ' Every column is wrapped in NVL so that a NULL comes back as 0, or a single space for
        ' MEMO. Code reading the row can then convert it with CInt or CStr without meeting DBNull.
        mstrSQL_Item &= " ,NVL(A.MEMO      ,' ' ) AS MEMO  "
        mstrSQL_Item &= " ,NVL(A.ITAK      ,0   ) AS ITAK "
        '       2023/02/13 DENP表示 End
        mstrSQL_Item &= " ,NVL(A.SORYO     ,0   ) AS SORYO "
        mstrSQL_Item &= " ,NVL(A.NEBIKI    ,0   ) AS NEBIKI "
        mstrSQL_Item &= " ,NVL(A.S_DATE    ,0   ) AS S_DATE "
        mstrSQL_Item &= " ,NVL(A.DDATE     ,0   ) AS DDATE "
        mstrSQL_Item &= " ,NVL(A.DENP      ,0   ) AS DENP "
        mstrSQL_Item &= " ,NVL(A.TKOSU     ,0   ) AS TKOSU "
        mstrSQL_Item &= " ,NVL(A.TDKEIN    ,0   ) AS TDKEIN "
        mstrSQL_Item &= " ,NVL(A.TUKEIN    ,0   ) AS TUKEIN "
        mstrSQL_Item &= " ,NVL(A.DELDATE   ,0   ) AS DELDATE "
        mstrSQL_From = " FROM  SITZT A "

        ' The gintIn… values are joined into the text as numbers, with no parameters, so each must
        ' already be set for the document being shown.
        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        ' Only rows whose DELDATE is 0 or 99999999 are returned. Any other DELDATE value is
        ' excluded.
        mstrSQL_Where &= "   AND A.DELDATE IN( 0,99999999 )  "

        mstrSQL_Where &= "   AND A.S_DATE = " & gintInSdate
        mstrSQL_Where &= "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where &= "   AND A.KUBN   = " & gintInKubn
        mstrSQL_Where &= "   AND A.SIIRE  = " & gintInSiire
        mstrSQL_Where &= "   AND A.SEQ    = " & gintInSEQ
        mstrSQL_Group = ""
        mstrSQL_Order = ""

        ' With an empty GROUP and ORDER, mstrSQL is just SELECT, FROM and WHERE.
        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Group & mstrSQL_Order

    End Sub

    ''' <summary>
    ''' Builds the SITZM detail query for the same document key. It returns one row per MGYO,
    ''' restricted to BGYO = 0.
    ''' </summary>
    Private Sub subSitzm36_Make_SQL()

        mstrSQL = ""
        '       2023/05/02 修正
        mstrSQL_Item = " SELECT "
        mstrSQL_Item &= "  NVL(A.S_DATE    ,0   ) AS SDATE "
        mstrSQL_Item &= " ,NVL(A.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item &= " ,NVL(A.KUBN      ,0   ) AS KUBN  "
        mstrSQL_Item &= " ,NVL(A.SIIRE     ,0   ) AS SIIRE "
        mstrSQL_Item &= " ,NVL(A.DENP      ,0   ) AS DENP  "
        mstrSQL_Item &= " ,NVL(A.MGYO      ,0   ) AS MGYO  "

        ' Within one MGYO group, quantities and amounts are summed. Descriptive columns such as
        ' HINBAN, BUMON and UKINN take the group's largest value.
        mstrSQL_Item &= " ,MAX(NVL(A.HINBAN    ,0   )) AS HINBAN "
        mstrSQL_Item &= " ,MAX(NVL(A.BUMON     ,0   )) AS BUMON "
        mstrSQL_Item &= " ,MAX(NVL(A.MAKER     ,0   )) AS MAKER "
        mstrSQL_Item &= " ,SUM(NVL(A.KOSU      ,0   )) AS KOSU "
        mstrSQL_Item &= " ,SUM(NVL(A.KKEIN     ,0   )) AS KKEIN "
        mstrSQL_Item &= " ,SUM(NVL(A.PKEIN     ,0   )) AS PKEIN "
        mstrSQL_Item &= " ,SUM(NVL(A.DKEIN     ,0   )) AS DKEIN "
        mstrSQL_Item &= " ,MAX(NVL(A.UKINN     ,0   )) AS UKINN "
        mstrSQL_Item &= " ,SUM(NVL(A.UKEIN     ,0   )) AS UKEIN "
        mstrSQL_Item &= " ,MAX(NVL(A.HSDATE    ,0   )) AS HSDATE  "
        mstrSQL_Item &= " ,MAX(NVL(A.HDENP     ,0   )) AS HDENP "
        mstrSQL_Item &= " ,MAX(NVL(A.NDATE     ,0   )) AS NDATE "
        mstrSQL_Item &= " ,MAX(NVL(A.ITAK      ,0   )) AS ITAK "
        ' MIN and MAX of DELDATE show whether every row in the group is marked deleted. For
        ' DELDATEs {99999999, 99999999} both give 99999999. For {0, 99999999}, DELDATE is 0 and
        ' DELDATEA is 99999999.
        mstrSQL_Item &= " ,MIN(NVL(A.DELDATE   ,0   )) AS DELDATE "
        mstrSQL_Item &= " ,MAX(NVL(A.DELDATE   ,0   )) AS DELDATEA "
        mstrSQL_From = " FROM  SITZM A  "

        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        mstrSQL_Where &= "   AND A.DELDATE IN( 0,99999999 ) "
        mstrSQL_Where &= "   AND A.BGYO    = 0 "
        mstrSQL_Where &= "   AND A.S_DATE = " & gintInSdate
        mstrSQL_Where &= "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where &= "   AND A.KUBN   = " & gintInKubn
        mstrSQL_Where &= "   AND A.SIIRE  = " & gintInSiire
        mstrSQL_Where &= "   AND A.SEQ    = " & gintInSEQ

        ' The SEQ and DENP columns are part of the grouping, but their values are fixed by the
        ' WHERE clause, so the groups are effectively one per MGYO.
        mstrSQL_Group = " GROUP BY A.S_DATE,A.TENPO,A.KUBN,A.SIIRE,A.DENP,A.SEQ,A.MGYO "
        ' The grid rows appear in ascending MGYO order, because subSitzm36_Display copies the rows
        ' in table order.
        mstrSQL_Order = " ORDER BY A.MGYO "

        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Group & mstrSQL_Order

    End Sub

    ''' <summary>
    ''' Fills one mrsDENP row for each mdtbData row, which must come from the subSitzm36_Make_SQL
    ''' result. It colours deleted lines, resolves item and department names, and updates the
    ''' progress panel as it goes.
    ''' </summary>
    Private Sub subSitzm36_Display()

        ' 2008/04/02 Edit Start Validation作成に伴う修正
        Dim intMAXCnt As Integer

        Dim intDATECnt As Integer

        Dim intLOOP As Integer

        Dim strHINBAN_NM As String

        Dim dataRow As DataRow

        Dim dblKKEIN100 As Decimal
        Dim dblPKEIN100 As Decimal

        Dim strBUMON As String

        ' This is the last row index, so an empty result gives -1 and the fill loop does not run
        ' at all.
        intMAXCnt = mdtbData.Rows.Count - 1

        '   PM 20140407
        CntFP.mcntFPstrMsg = ""
        CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseDataDispOnly)

        ''   　プログレスバーの表示
        CntFP.mcntFPintPbar(0) = intMAXCnt
        ' Slot 0 of the progress array holds the maximum and slot 1 the current row index. Both
        ' are advanced through cntsubFP_Disp.
        CntFP.mcntFPintPbar(1) = 0

        ''   　エラー全部表示の表示
        lblErrAll.Visible = True
        ''   　エラー部分表示の表示
        lblErr.Visible = True

        ''   　エラー全部表示ラベル
        lblErrAll.Text = "エラー明細全部"
        ''   　エラー部分表示ラベル
        lblErr.Text = "エラー明細一部"

        ''   　すべてのグリッドの表示
        With mrsDENP
            ' The grid is hidden while rows are filled and shown again after the loop.
            .Visible = False
            ' The grid gets exactly one row per data row, so grid row intDATECnt always matches
            ' data row intDATECnt.
            .RowCount = mdtbData.Rows.Count
        End With

        ''   　店舗ごとの処理
        For intDATECnt = 0 To intMAXCnt

            CntFP.mcntFPintPbar(1) = intDATECnt
            CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseProgress)

            ''   　仕入先ごとの処理
            dataRow = mdtbData.Rows.Item(intDATECnt)

            '   2010/07/28
            ''   　削除フラグ
            If CInt(dataRow.Item("DELDATE")) = 99999999 Then

                ''   　すべてのカラムの色変更（オレンジ）
                For intLOOP = 0 To 15
                    ' This branch is reached when even the MIN of DELDATE is 99999999, meaning
                    ' every merged line is deleted. All 16 cells, indexes 0 to 15, turn orange.
                    mrsDENP.Rows.Item(intDATECnt).Cells.Item(intLOOP).Style.GradientStyle = GradientStyle.Horizontal
                    mrsDENP.Rows.Item(intDATECnt).Cells.Item(intLOOP).Style.BackColor = System.Drawing.Color.Orange
                Next
            ElseIf CInt(dataRow.Item("DELDATEA")) = 99999999 Then

                ''   　すべてのカラムの色変更（ライトオレンジ）
                For intLOOP = 0 To 15
                    ' This branch covers a group where only some lines are deleted, since MIN is
                    ' not 99999999 but MAX is. Those rows get the paler Moccasin colour, and
                    ' groups with no deleted line keep their default style.
                    mrsDENP.Rows.Item(intDATECnt).Cells.Item(intLOOP).Style.GradientStyle = GradientStyle.Horizontal
                    mrsDENP.Rows.Item(intDATECnt).Cells.Item(intLOOP).Style.BackColor = System.Drawing.Color.Moccasin
                Next
            End If

            '   仮
            dblKKEIN100 = 0
            dblPKEIN100 = 0
            ' When KOSU is zero, both per-unit values stay 0, which avoids a division by zero.
            If CDec(dataRow.Item("KOSU")) = 0 Then
            Else
                ' Each per-unit value is the summed amount divided by the summed count. For
                ' example, KKEIN 1500 with KOSU 3 gives 500, and 1000 with 3 gives 333.33…, which
                ' is later shown as "333".
                dblKKEIN100 = CDec(dataRow.Item("KKEIN")) / CDec(dataRow.Item("KOSU"))
                dblPKEIN100 = CDec(dataRow.Item("PKEIN")) / CDec(dataRow.Item("KOSU"))
            End If

            '   品番SQL取得　2020/05/07
            strHINBAN_NM = ""
            ' strHINBAN_NM stays empty when Fnc品番_Check returns False, so column D1 is then blank.
            With gobjHINBAN
                .mintKAISYA = gintInKaisya
                .mintMAKER = CInt(dataRow.Item("MAKER"))
                .mstrHINBAN = CStr(dataRow.Item("HINBAN"))
                If .Fnc品番_Check Then
                    strHINBAN_NM = .mstrHINBAN_NM
                End If
            End With

            '   部門SQL取得　2020/05/07
            With gobjBumon
                ' The code prefix is always written. For BUMON 12 the value starts as "12:", and
                ' the name from gobjBumon is appended only when fncBumon_Check succeeds.
                strBUMON = Format(CInt(dataRow.Item("BUMON")), "#0") & ":"
                .mintKaisya = gintInKaisya
                .mintCd = CInt(dataRow.Item("BUMON"))
                If .fncBumon_Check Then
                    strBUMON &= .mstrBumon_Name
                End If
            End With


            mrsDENP(intDATECnt, "U1").Value = CStr(dataRow.Item("HINBAN"))
            mrsDENP(intDATECnt, "U2").Value = strBUMON
            mrsDENP(intDATECnt, "U3").Value = ""
            ' "#,##0" adds thousands separators, so 1234567 is shown as "1,234,567".
            mrsDENP(intDATECnt, "U4").Value = Format(CInt(dataRow.Item("UKINN")), "#,##0")
            mrsDENP(intDATECnt, "U6").Value = Format(CInt(dataRow.Item("UKEIN")), "#,##0")
            mrsDENP(intDATECnt, "U7").Value = Format(CInt(dataRow.Item("KOSU")), "#,##0")
            'PM 2014/02/06
            mrsDENP(intDATECnt, "U8").Value = Format(CInt(dataRow.Item("HSDATE")), "0000/00/00")
            mrsDENP(intDATECnt, "D1").Value = strHINBAN_NM
            ' The 8-digit number is laid out with literal slashes, so 20231005 is shown as
            ' "2023/10/05" and 0 as "0000/00/00".
            mrsDENP(intDATECnt, "D3").Value = Format(CInt(dataRow.Item("NDATE")), "0000/00/00")
            mrsDENP(intDATECnt, "D7").Value = "仕入明細"
            mrsDENP(intDATECnt, "D8").Value = Format(CInt(dataRow.Item("HDENP")), "#0")

            '   確定
            If gintIni下代表示 = 1 Then
                ' The three cost columns are written only when gintIni下代表示 is 1. Otherwise D4 to
                ' D6 are not assigned at all.
                mrsDENP(intDATECnt, "D4").Value = Format(dblKKEIN100, "#,##0")
                mrsDENP(intDATECnt, "D5").Value = Format(dblPKEIN100, "#,##0")
                mrsDENP(intDATECnt, "D6").Value = Format(CInt(dataRow.Item("DKEIN")), "#,##0")
            Else
                '   無し
            End If

        Next

        ''   　すべてのグリッドの表示
        With mrsDENP
            ' Showing the grid and focusing it after the loop lets the user work in it straight
            ' away.
            .Visible = True
            ''   　フォーカスの設定（一覧のデータグリッド）
            .Focus()
        End With

        ''   　プログレスバーの非表示

        CntFP.mcntFPintPbar(0) = 0
        ' The maximum is reset to 0 and then redrawn to clear the progress display.
        CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseProgress)

    End Sub

End Class
