' Shows one stored slip, chosen by the public gintIn fields: the Shown handler sets up the
' function-key footer, then branches on gintInDenpNo and gintInKubn to a pair of routines that
' write the captions and build the query text in mstrSQL. FncGet_Exec runs that query and branches
' the same way to fill the mrsDENP grid. It then shows the row count in the footer; no rows or a
' failed query closes the form. Sales slips (34) also load payment lines, which F11 hands to
' mFrmSK_TENDER_Disp. The enabled state of each function key is copied into Fkey once after setup
' so subFkey_Function can restore it.
Imports System.Text
Imports common

Partial Public Class mFrmSK_DENP_DISP
    Inherits System.Windows.Forms.Form

#Region "グローバル変数"

    ''' <summary>状態フラグ 0:前 / 1:日報 / 2:日計 / 3:月報 / 4:月計</summary>
    Public gintInMode As Integer = 0
    ''' <summary>伝票区分</summary>
    Public gintInDenpNo As Integer = 36
    ''' <summary>区分</summary>
    Public gintInKubn As Integer = 2
    ''' <summary>会社</summary>
    Public gintInKaisya As Integer = 5
    ''' <summary>処理日付</summary>
    Public gintInSdate As Integer = 20070822
    ''' <summary>店舗</summary>
    Public gintInTenpo As Integer = 101
    ''' <summary>仕入先</summary>
    Public gintInSiire As Integer = 1
    ''' <summary>ＳＥＱ</summary>
    Public gintInSEQ As Integer = 1141
    ''' <summary>レジ番号</summary>
    Public gintInREGNO As Integer = 1
    Public glngInKYAKU As Long = 1
    ''' <summary>伝票番号</summary>
    Public gintInDenp As Integer = 2001
    ''' <summary>発注先番号</summary>
    Public gintInHtno As Integer = 51

    Public gdtbTENPO As New DataTable
    Public gdtbSIIRE As New DataTable
    Public gdtbTANTO As New DataTable
    Public gdtbBUMON As New DataTable
    Public gdtbSNAME As New DataTable
    ''' <summary>
    ''' FncGet_Exec uses this table's row count, read after the main query runs, both to choose
    ''' between the no-data message and the display routines and for the count shown in the footer.
    ''' </summary>
    Private mdtbData As New DataTable     '取得データ格納用
    Private mdtbData_MEISAI As New DataTable     '取得データ格納用
    Private mdtbData_SITZT As New DataTable     '取得データ格納用
    ''' <summary>
    ''' Passed as it stands to the payment dialog on F11; the Shown handler runs the payment query
    ''' only for slip type 34.
    ''' </summary>
    Private mdtbtender As New DataTable     '取得データ格納用


    Public gintColorNameType As Integer = 0
    Public gintSizeNameType As Integer = 0


    ''' <summary>
    ''' As a field initializer this runs during construction, so if the Shift_JIS encoding cannot be
    ''' obtained the form cannot be created at all.
    ''' </summary>
    Public Shift_JIS As Encoding = Encoding.GetEncoding("Shift_JIS")
    Public Xml設定 As New XmlData()
    ''' <summary>
    ''' Built for the XmlData type, the same type that Xml設定 holds.
    ''' </summary>
    Public serializer As New System.Xml.Serialization.XmlSerializer(GetType(XmlData))

    Public gobjCommDB As New clsCommDB.mclsCommDB
    Public mcnnMate As New Oracle.DataAccess.Client.OracleConnection
    Private mcmdMate As New Oracle.DataAccess.Client.OracleCommand

    Public gobjTenpo As New clsTENPO.mclsTENPO
    Public gobjTanto As New clsTANTO.mclsTANTO
    Public gobjSiire As New clsSIIRE.mclsSIIRE
    Public gobjKmf As New clsKMF.mclsKMF
    Public gobjBumon As New clsBUMON.mclsBUMON
    Public gobjSName As New clsSNAME.mclsSNAME
    Public gobjSystm As New clsSYSTM.mclsSYSTM
    Public gobjMs_Get As New frmMASTER_GET.mfrmMASTER_GET
    Public gobjHINBAN As New clsHINBAN.mclsHINBAN

    ''' <summary>
    ''' Twelve slots: 0 to 7 are the order, sales, purchase, store-transfer, department-transfer,
    ''' transfer-minus, transfer-plus and inventory titles, and 8 to 11 are empty; the caption
    ''' arrays below use the same slot order.
    ''' </summary>
    Public strタイトル() As String = {"発注伝票表示", "売上伝票表示", "仕入伝票表示", "移動(店間移動)伝票表示", "移動(部門振替)伝票表示", _
        "移動(振替－)伝票表示", "移動(振替＋)伝票表示", "棚卸伝票表示", "", "", _
        "", ""}
    Public str伝票区分() As String = {"伝票区分 :", "伝票区分 :", "伝票区分 :", "伝票区分 :", "伝票区分 :", _
        "伝票区分 :", "伝票区分 :", "伝票区分 :", "", "", _
        "", ""}
    ''' <summary>
    ''' Only slot 3, a store transfer, labels this field as the shipping store instead of the slip's
    ''' own store.
    ''' </summary>
    Public str店舗() As String = {"発注店舗*:", "売上店舗*:", "仕入店舗*:", "出荷店舗*:", "振替店舗*:", _
        "振替店舗*:", "振替店舗*:", "棚卸店舗*:", "", "", _
        "", ""}
    ''' <summary>
    ''' This caption changes per slot: supplier, customer, receiving store, source department,
    ''' transfer kind or shelf number.
    ''' </summary>
    Public strその他() As String = {"  発注先*:", "  得意先*:", "  仕入先*:", "入荷店舗*:", "  元部門*:", _
        "振替種別*:", "振替種別*:", "  棚番号 :", "", "", _
        "", ""}
    Public str担当者() As String = {"  担当者*:", "  担当者*:", "  担当者*:", "  担当者*:", "  担当者*:", _
        "  担当者*:", "  担当者*:", "  担当者*:", "", "", _
        "", ""}
    Public str備考() As String = {"備考 :", "備考 :", "備考 :", "備考 :", "備考 :", _
        "備考 :", "備考 :", "備考 :", "", "", _
        "", ""}
    Public strその他2() As String = {"その他2 :", "その他2 :", "その他2 :", "その他2 :", "その他2 :", _
        "その他2 :", "その他2 :", "その他2 :", "", "", _
        "", ""}
    Public strその他3() As String = {"その他3 :", "その他3 :", "その他3 :", "その他3 :", "その他3 :", _
        "その他3 :", "その他3 :", "その他3 :", "", "", _
        "", ""}
    Public strその他4() As String = {"その他4 :", "その他4 :", "その他4 :", "その他4 :", "その他4 :", _
        "その他4 :", "その他4 :", "その他4 :", "", "", _
        "", ""}
    Public str備考2() As String = {"備考2 :", "備考2 :", "備考2 :", "備考2 :", "備考2 :", _
        "備考2 :", "備考2 :", "備考2 :", "", "", _
        "", ""}
    Public str処理日付() As String = {"処理日付 :", "処理日付 :", "処理日付 :", "処理日付 :", "処理日付 :", _
        "処理日付 :", "処理日付 :", "棚卸日付 :", "", "", _
        "", ""}
    ''' <summary>
    ''' Slots 5 and 6 reuse the processing-date caption, and slot 7 (inventory) shows the terminal
    ''' number here instead of a date.
    ''' </summary>
    Public str伝票日付() As String = {"伝票日付 :", "伝票日付 :", "伝票日付 :", "伝票日付 :", "伝票日付 :", _
        "処理日付 :", "処理日付 :", "端末番号 :", "", "", _
        "", ""}
    Public str伝票番号() As String = {"伝票番号 :", "伝票番号 :", "伝票番号 :", "伝票番号 :", "伝票番号 :", _
        "伝票番号 :", "伝票番号 :", "伝票番号 :", "", "", _
        "", ""}
    Public strその他5() As String = {"合計数量 :", "合計数量 :", "合計数量 :", "合計数量 :", "合計数量 :", _
        "合計数量 :", "合計数量 :", "合計数量 :", "", "", _
        "", ""}
    Public strその他6() As String = {"合計原価 :", "合計原価 :", "合計原価 :", "合計原価 :", "合計原価 :", _
        "合計原価 :", "合計原価 :", "合計原価 :", "", "", _
        "", ""}
    Public strその他7() As String = {"合計売価 :", "合計売価 :", "合計売価 :", "合計売価 :", "合計売価 :", _
        "合計売価 :", "合計売価 :", "合計売価 :", "", "", _
        "", ""}
    ''' <summary>
    ''' Each strEL array has sixteen entries, one for each of the sixteen label and textbox slots,
    ''' with entries 8 and 9 left empty; the number in the name matches a gintInDenpNo case value.
    ''' </summary>
    Public strEL_33() As String = {"商品コード", "商品名称", "商品名称", "商品名称", "部門", "部門名称", "部門名称", "仕入日", "", "", _
        "発注個数", "原価金額", "", "売価金額", "", "仕入数量"}
    Public strEL_34() As String = {"商品コード", "商品名称", "商品名称", "商品名称", "部門", "部門名称", "部門名称", "特売", "", "", _
        "売上数量", "原単価", "原価合計", "売単価", "売上合計", "値引金額"}
    Public strEL_36() As String = {"商品コード", "商品名称", "商品名称", "商品名称", "部門", "部門名称", "部門名称", "特売", "", "", _
        "仕入数量", "原単価", "原価合計", "売単価", "仕入合計", ""}
    Public strEL_38_01() As String = {"商品コード", "商品名称", "商品名称", "商品名称", "部門", "部門名称", "部門名称", "特売", "", "", _
        "仕入数量", "原単価", "原価合計", "売単価", "仕入合計", ""}
    Public strEL_38_03() As String = {"商品コード", "商品名称", "商品名称", "商品名称", "部門", "部門名称", "部門名称", "特売", "", "", _
        "仕入数量", "原単価", "原価合計", "売単価", "仕入合計", ""}
    Public strEL_38_11() As String = {"商品コード", "商品名称", "商品名称", "商品名称", "部門", "部門名称", "部門名称", "特売", "", "", _
        "仕入数量", "原単価", "原価合計", "売単価", "仕入合計", ""}
    Public strEL_38_12() As String = {"商品コード", "商品名称", "商品名称", "商品名称", "部門", "部門名称", "部門名称", "特売", "", "", _
        "仕入数量", "原単価", "原価合計", "売単価", "仕入合計", ""}
    Public strEL_39() As String = {"商品コード", "商品名称", "商品名称", "商品名称", "部門", "部門名称", "部門名称", "特売", "", "", _
        "仕入数量", "原単価", "原価合計", "売単価", "仕入合計", ""}

    ''' <summary>
    ''' Six captions handed to the payment details dialog on F11.
    ''' </summary>
    Public mstrTender() As String = {"取引明細表示", "取引種別", "取引金額", "クレジット種別", "クレジット種別", "回数"}

    Public strEL_40() As String = {"商品コード", "商品名称", "商品名称", "商品名称", "部門", "部門名称", "部門名称", "特売", "", "", _
        "売上数量", "原単価", "原価合計", "売単価", "売上合計", "値引金額"}
    Public strEL_41() As String = {"商品コード", "商品名称", "商品名称", "商品名称", "部門", "部門名称", "部門名称", "特売", "", "", _
        "売上数量", "原単価", "原価合計", "売単価", "売上合計", "値引金額"}
    Public strEL_36_01() As String = {"商品コード", "商品名称", "商品名称", "商品名称", "部門", "部門名称", "部門名称", "特売", "", "", _
        "売上数量", "原単価", "原価合計", "売単価", "売上合計", "値引金額"}

    ''' <summary>
    ''' Indexes 1 to 24 hold the enabled state of F1 to F24 as captured after setup; index 0 is not
    ''' touched by the copy loops.
    ''' </summary>
    Private Fkey(24) As Boolean
    Private mbln強制終了 As Boolean = False

    ''' <summary>
    ''' Sixteen slots (0 to 15), matching the sixteen entries of the strEL caption arrays.
    ''' </summary>
    Private mudtlblArray(15) As Label        'ラベルテキスト配列
    Private mudttxtArray(15) As NnsTextBox.NnsTextBox        'テキストボックス配列

    'ボタン機能定数

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "フォーム初期化処理"
    ''' <summary>
    ''' Order matters here: keys are configured and snapshotted, the caption routine runs before its
    ''' query builder, and the query builder must finish before FncGet_Exec, because all of them
    ''' share mstrSQL.
    ''' </summary>
    Private Sub mfrm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Dim i As Integer

        ' A start that Load ended (settings or database unavailable) shows nothing.
        If mbln強制終了 = True Then Exit Sub

        'フォーム初期化
        'ファンクションキー初期化
        CntFP.mcntFP_Init()

        ' Of the keys configured below only F1 (return) starts enabled; F3 to F12 are labelled but
        ' disabled.
        CntFP.mcntFPintF_FUNC(0) = True
        CntFP.mcntFPintF_FUNC(1) = True
        CntFP.mcntFPstrL_NAME(1) = "F1"
        CntFP.mcntFPstrB_NAME(1) = "戻る"
        CntFP.mcntFPcolBColor(1) = Color.LightCoral
        CntFP.mcntFPcolFColor(1) = Color.Black

        CntFP.mcntFPintF_FUNC(3) = False
        CntFP.mcntFPstrL_NAME(3) = "F3"
        CntFP.mcntFPstrB_NAME(3) = "中止"
        CntFP.mcntFPcolBColor(3) = Color.LightPink
        CntFP.mcntFPcolFColor(3) = Color.Red

        CntFP.mcntFPintF_FUNC(5) = False
        CntFP.mcntFPstrL_NAME(5) = "F5"
        CntFP.mcntFPstrB_NAME(5) = "表示"
        CntFP.mcntFPcolBColor(5) = Color.LightGray
        CntFP.mcntFPcolFColor(5) = Color.Black

        CntFP.mcntFPintF_FUNC(6) = False
        CntFP.mcntFPstrL_NAME(6) = "F6"
        CntFP.mcntFPstrB_NAME(6) = "即印字"
        CntFP.mcntFPcolBColor(6) = Color.LightGray
        CntFP.mcntFPcolFColor(6) = Color.Black

        CntFP.mcntFPintF_FUNC(7) = False
        CntFP.mcntFPstrL_NAME(7) = "F7"
        CntFP.mcntFPstrB_NAME(7) = "ＰＤＦ"
        CntFP.mcntFPcolBColor(7) = Color.LightGray
        CntFP.mcntFPcolFColor(7) = Color.Black

        CntFP.mcntFPintF_FUNC(8) = False
        CntFP.mcntFPstrL_NAME(8) = "F8"
        CntFP.mcntFPstrB_NAME(8) = "ＣＳＶ"
        CntFP.mcntFPcolBColor(8) = Color.LightGray
        CntFP.mcntFPcolFColor(8) = Color.Black

        ' F11 opens the payment details dialog. It is disabled here; the sales slip display
        ' enables it.
        CntFP.mcntFPintF_FUNC(C_検索) = False
        CntFP.mcntFPstrL_NAME(C_検索) = "F11"
        CntFP.mcntFPstrB_NAME(C_検索) = "取引"
        CntFP.mcntFPcolBColor(C_検索) = Color.LightGray
        CntFP.mcntFPcolFColor(C_検索) = Color.Black

        ' F12 is disabled here, and FncGet_Exec also clears its slot in the snapshot when no rows
        ' are found.
        CntFP.mcntFPintF_FUNC(C_選択) = False
        CntFP.mcntFPstrL_NAME(C_選択) = "F12"
        CntFP.mcntFPstrB_NAME(C_選択) = "選択"
        CntFP.mcntFPcolBColor(C_選択) = Color.WhiteSmoke
        CntFP.mcntFPcolFColor(C_選択) = Color.DarkGreen

        '--- ファンクションキーの選択可状態を退避
        For i = 1 To 24
            ' The snapshot is taken after every key has been configured, so restoring it gives
            ' back exactly this state; later changes made directly to CntFP are not captured.
            Fkey(i) = CntFP.mcntFPintF_FUNC(i)
        Next
        '--- Xml設定を戻す
        subLOCAL_XML_Get()
        '画面の初期化
        'フッタファンクション表示
        CntFP.cntsubFP_Disp(1)
        '--- インデックス番号取得
        If gintInMode = 0 Then
            ' The index lookup is done only in mode 0; the other modes skip it.
            subMF_Index_Get()
        End If

        mrsDENP.Visible = True

        '--- 伝票により処理切り分け
        Select Case gintInDenpNo
            ' Type 330 uses the plain subHatyu33 routines, while type 33 uses the Normal variants
            ' of the same order-slip display.
            Case 330
                '--- タイトル等表示
                subHatyu33_Name_Disp()
                subHacyu33_Make_SQL()
            Case 33
                '--- タイトル等表示
                subHatyu33_Normal_Name_Disp()
                subHacyu33_Normal_Make_SQL()
            Case 34
                '--- タイトル等表示
                subUrtzm34_Name_Disp()
                subUrtzm34_Make_SQL()
            Case 360

                ' Kubn values are grouped: 1 and 11 use one layout, 2, 3, 4 and 12 the _01 layout,
                ' and 5 to 10 do no preparation.
                Select Case gintInKubn
                    Case 1, 11
                        '--- タイトル等表示
                        subSitzm36_Name_Disp()
                        subSitzm36_Make_SQL_T()
                        ' The _T query is run at once because the next Make_SQL call overwrites
                        ' mstrSQL with the main slip query.
                        FncSQL_DataTable_EXEC_SITZT(mstrSQL)
                        subSitzm36_Make_SQL()

                    Case 2, 3, 4, 12
                        '--- タイトル等表示
                        subSitzm36_01_Name_Disp()
                        subSitzm36_Make_SQL_T()
                        FncSQL_DataTable_EXEC_SITZT(mstrSQL)
                        subSitzm36_01_Make_SQL()

                    Case 5 To 10

                End Select


            Case 36

                Select Case gintInKubn
                    Case 1, 11
                        '--- タイトル等表示
                        subSitzm36_Normal_Name_Disp()
                        subSitzm36_Make_SQL_T()
                        FncSQL_DataTable_EXEC_SITZT(mstrSQL)
                        subSitzm36_Normal_Make_SQL()
                    ' For type 36 both groups call the same Normal routines; only the 360 branch
                    ' tells the layouts apart.
                    Case 2, 3, 4, 12
                        '--- タイトル等表示
                        subSitzm36_Normal_Name_Disp()
                        subSitzm36_Make_SQL_T()
                        FncSQL_DataTable_EXEC_SITZT(mstrSQL)
                        subSitzm36_Normal_Make_SQL()
                    Case 5 To 10

                End Select


            Case 38
                ' Each kubn has its own caption and query pair here, while 4 to 10 prepare
                ' nothing.
                Select Case gintInKubn
                    Case 1
                        subIdotz38_01_Name_Disp()
                        subIdotz38_01_Make_SQL()
                    Case 2
                        subIdotz38_02_Name_Disp()
                        subIdotz38_02_Make_SQL()
                    Case 3
                        subIdotz38_03_Name_Disp()
                        subIdotz38_03_Make_SQL()
                    Case 11
                        subIdotz38_11_Name_Disp()
                        subIdotz38_11_Make_SQL()
                    Case 12
                        subIdotz38_12_Name_Disp()
                        subIdotz38_12_Make_SQL()
                    Case 4 To 10
                End Select
            Case 39
                '--- タイトル等表示
                subTnatz39_Name_Disp()
                subTnatz39_Make_SQL()
            Case 40
                '--- タイトル等表示
                sub売掛入金40_Name_Disp()
                sub売掛入金40_Make_SQL()
            Case 41
                '--- タイトル等表示
                sub買掛支払41_Name_Disp()
                sub買掛支払41_Make_SQL()
        End Select
        ' False comes back when the query failed or returned no rows. In that case the form closes
        ' straight after being shown.
        If FncGet_Exec() = True Then
            mrsDENP.Visible = True

            If gintInDenpNo = 34 Then
                ' The payment query reuses mstrSQL, so it can only be built after FncGet_Exec has
                ' run the slip query.
                subUrtzm34_Make_SQL_Tender()
                FncSQL_DataTable_EXEC_Tender(mstrSQL)
            End If
            ' Focus moves to the footer's first key only when data was shown.
            CntFP.cntsubFP_Focus(1)
        Else
            '--- データなしであればフォーム閉じる
            Me.Close()
        End If
    End Sub
#End Region

#Region "データ取得ロジック"
    ''' <summary>
    ''' Runs mstrSQL, fills the grid through the routine for the current slip type and kubn, and
    ''' returns True only when rows were found and displayed.
    ''' </summary>
    Private Function FncGet_Exec() As Boolean

        FncGet_Exec = False

        ' Repaints the form so captions written by the caption routine appear before the query
        ' runs.
        Me.Refresh()

        ' When the query call returns False, the function reaches its end with the False assigned
        ' above.
        If FncSQL_DataTable_EXEC(mstrSQL) = True Then

            ' Clears any existing grid rows before the display routine adds new ones.
            mrsDENP.RowCount = 0

            If (mdtbData.Rows.Count = 0) Then
                ' Turning off F12 in the snapshot keeps a later subFkey_Function call from
                ' re-enabling selection when there is nothing to select.
                Fkey(C_選択) = False
                MsgBox("対象データは見つかりませんでした")
                Return False
            Else
                '--- 伝票により処理切り分け
                Select Case gintInDenpNo
                    Case 330
                        '--- タイトル等表示
                        subHacyu33_Display()
                    Case 33
                        '--- タイトル等表示
                        subHacyu33_Normal_Display()
                    Case 34
                        subUrtzm34_Display()
                    Case 360
                        ' Routing matches the Shown handler, except that each type 36 and 360
                        ' layout draws the shared header first and then its detail lines.
                        Select Case gintInKubn

                            Case 1, 11
                                subSITZM36_Display_Head()
                                subSitzm36_Display()
                            Case 2, 3, 4, 12
                                subSITZM36_Display_Head()
                                subSitzm36_01_Display()

                            Case 5 To 10

                        End Select
                    Case 36
                        Select Case gintInKubn
                            Case 1, 11
                                subSITZM36_Display_Head()
                                subSitzm36_Normal_Display()

                            Case 2, 3, 4, 12
                                subSITZM36_Display_Head()
                                subSitzm36_Normal_Display()

                            Case 5 To 10
                        End Select
                    Case 38
                        Select Case gintInKubn
                            ' Kubn 2 shares the 01 display routine, and 11 and 12 share one
                            ' routine, although each prepared its own captions and query.
                            Case 1
                                subIdotz38_01_Display()
                            Case 2
                                subIdotz38_01_Display()
                            Case 3
                                subIdotz38_03_Display()
                            Case 11, 12
                                subIdotz38_1112_Display()
                            Case 4 To 10
                        End Select
                    Case 39
                        '--- タイトル等表示
                        subTnatz39_Display()
                    Case 40
                        '--- タイトル等表示
                        sub売掛入金40_Display()
                    Case 41
                        '--- タイトル等表示
                        sub買掛支払41_Display()
                End Select
            End If

            ' Loads messages 44 and 46 into mstrMsg_1 and mstrMsg_2, which frame the row count
            ' below.
            Call gobjCommDB.FncGET_MSG(44, 46)

            ' The format gives at least one digit and no separators: with 1234 rows the text is
            ' mstrMsg_1, a space, "1234", then mstrMsg_2.
            CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " " & Format(mdtbData.Rows.Count, "######0") & gobjCommDB.mstrMsg_2
            ' The footer is redrawn in display-only panel mode once data is on screen.
            CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseDataDispOnly)
            Return (True)
        End If
    End Function

#End Region

#Region "キー制御"
    ''' <summary>
    ''' Copies the snapshot taken in the Shown handler back into the footer, slots 1 to 24, and
    ''' redraws it.
    ''' </summary>
    Private Sub subFkey_Function()
        Dim i As Integer

        For i = 1 To 24
            CntFP.mcntFPintF_FUNC(i) = Fkey(i)
        Next
        CntFP.cntsubFP_Disp(1)
    End Sub


    Private Sub mfrm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Keys.F1 is 112 and Keys.F24 is 135, so subtracting 111 gives key numbers 1 to 24; for
        ' example F11 (122) becomes 11.
        If e.KeyCode >= System.Windows.Forms.Keys.F1 And e.KeyCode <= System.Windows.Forms.Keys.F24 Then
            CntFP.cntFkey_Down_Chk(e.KeyCode - 111)
        End If

        ' Every key press is marked handled, not only the function keys.
        e.Handled = True
    End Sub

#End Region

#Region "フッダ制御処理"
    ''' <summary>
    ''' e is the function key number from 1 to 24, as produced by the KeyDown mapping or by the
    ''' footer itself.
    ''' </summary>
    Private Sub CntFP_cntFkey_Down(ByVal e As System.Int32) Handles CntFP.cntFkey_Down

        Dim frm As mFrmSK_TENDER_Disp

        Select Case e
            Case 1      '戻る
                Me.Close()

            ' Keys 3, 5, 6, 7, 8 and 12 have no action in this form.
            Case 3
            Case 5      'Ｆ5 表示
            Case 6      'Ｆ6 即時印字
            Case 7      'Ｆ7 ＰＤＦ
            Case 8      'Ｆ8 ＣＳＶ
            Case 11      '取引
                ' A new dialog is built on each press and disposed once ShowDialog returns, so
                ' nothing carries over between presses; focus then returns to the footer's first
                ' key.
                frm = New mFrmSK_TENDER_Disp        'フォームの新規作成

                With frm
                    .mstrTender = Me.mstrTender
                    .mdtbTender = mdtbtender
                    .ShowDialog()
                    .Dispose()
                End With

                frm = Nothing
                CntFP.cntsubFP_Focus(1)
            Case 12      '選択

            Case Else

        End Select
    End Sub

#End Region

End Class
