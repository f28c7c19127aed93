' Fills the slip display form for transfer and adjustment slips. Each display routine walks the
' rows of mdtbData once, fills the header controls from the first row, writes one MultiRow grid
' row per data row, and drives the CntFP progress bar as it goes. The 01, 03 and 1112 routines
' share that skeleton but put quantity, price and wholesale values in different cells, and 03
' flips the sign of quantities and totals. Fnc38KUBN_To_Name turns the slip kind code into the
' text shown in txtKUBN. subLOCAL_XML_Get loads the form's label settings from a Shift_JIS XML
' file under the application path, or writes a default file when none exists.
Imports System.Data.OleDb
Imports System.Text
Imports System.IO
Imports System.Data.SqlClient
Imports common

Partial Public Class mFrmSK_DENP_DISP
    Inherits System.Windows.Forms.Form

    '==============================================================================
    '   subroutine  :   subIdotz38_01_Display
    '   purpose     :   
    '   Date        :   2010/5/19
    '   Modify      :   
    '==============================================================================
    Private Sub subIdotz38_01_Display()
        ' Shows a slip in the 01 layout. Quantity, unit price and price total go in the upper
        ' cells U5–U7, the season name goes in D5, and the wholesale price and total go in D6/D7.
        ' With an empty mdtbData, intMAX is -1 and the loop body never runs, so the grid gets zero
        ' rows and the header controls keep their earlier values.
        Dim Row As DataRow
        Dim intMAX As Integer
        Dim intY As Integer
        '-------------------------
        intMAX = mdtbData.Rows.Count - 1
        '-------------------------
        CntFP.mcntFPstrMsg = ""
        ' Redraws the function-key panel in its data-display state with the message cleared before
        ' the progress run starts.
        CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseDataDispOnly)

        ' Slot 0 holds the progress maximum and slot 1 the current position; for 50 rows the bar
        ' runs from 0 to 49.
        CntFP.mcntFPintPbar(0) = intMAX
        CntFP.mcntFPintPbar(1) = 0

        lblErrAll.Visible = True
        lblErr.Visible = False
        lblErrAll.Text = "エラー明細"

        ' The grid stays hidden while cells are written. RowCount is set first so that every row
        ' index from 0 to intMAX used below exists.
        mrsDENP.Visible = False
        mrsDENP.RowCount = mdtbData.Rows.Count

        For intY = 0 To intMAX
            '-----プログレス表示
            CntFP.mcntFPintPbar(1) = intY
            ' Progress is repainted once per data row, before that row's cells are written.
            CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseProgress)
            '--------------------------
            Row = mdtbData.Rows(intY)
            '----最初のレコードのみヘッダー部を出力
            If intY = 0 Then
                ' Header controls are taken from the first row only, so the header values of later
                ' rows are never shown.
                subIdotz38_01_Display_Head(Row)
            End If

            '--------------------------
            If (CInt(Row("DELDATE")) = 99999999) Then
                For i As Integer = 0 To 14
                    mrsDENP.Rows(intY).Cells(i).Style.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.Horizontal
                    mrsDENP.Rows(intY).Cells(i).Style.BackColor = Color.Orange
                Next
            End If


            ' JAN is read with CLng because a 13-digit code does not fit an Integer. The all-#
            ' pattern prints it without grouping, so 1234567890123 stays as is and 0 prints as 0.
            mrsDENP(intY, "U1").Value = Format(CLng(Row("JAN")), "#############0")
            mrsDENP(intY, "D1").Value = CStr(Row("JANNM"))
            mrsDENP(intY, "U2").Value = CStr(Row("MAKERNM"))
            mrsDENP(intY, "D2").Value = CStr(Row("HINBAN"))
            mrsDENP(intY, "U3").Value = CStr(Row("BUMONNM"))
            ' D3 is blanked in this layout; the 03 layout uses it for the destination department.
            mrsDENP(intY, "D3").Value = ""
            mrsDENP(intY, "U4").Value = CStr(Row("SIZENM"))
            mrsDENP(intY, "D4").Value = CStr(Row("COLONM"))
            mrsDENP(intY, "D5").Value = CStr(Row("KISETUNM"))
            ' The comma pattern inserts thousands separators: KOSU 1234 shows as 1,234 and -5
            ' shows as -5.
            mrsDENP(intY, "U5").Value = Format(CInt(Row("KOSU")), "####,##0")
            mrsDENP(intY, "U6").Value = Format(CInt(Row("UKIN")), "####,##0")
            mrsDENP(intY, "U7").Value = Format(CInt(Row("UKEI")), "####,###,##0")
            ' Wholesale price and total are written only when gintIni下代表示 is 1; otherwise this
            ' routine does not set D6 and D7.
            If (gintIni下代表示 = 1) Then
                mrsDENP(intY, "D6").Value = Format(CInt(Row("DKIN")), "####,##0")
                mrsDENP(intY, "D7").Value = Format(CInt(Row("DKEI")), "####,###,##0")
            End If
            '--------------------------
        Next
        ' The grid is shown and focused only after all rows are filled.
        mrsDENP.Visible = True
        mrsDENP.Focus()

        ' Zeroing the maximum and repainting ends the progress display.
        CntFP.mcntFPintPbar(0) = 0
        CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseProgress)

    End Sub
    ''' <summary>
    ''' Fills the header for the 01 layout. The TENPO and ATEN codes are shown with names looked up
    ''' by fncTENPO_Get, and the staff code with a name from FncTANTO_Get.
    ''' </summary>
    Private Sub subIdotz38_01_Display_Head(ByVal Row As DataRow)
        txtKUBN.Text = Fnc38KUBN_To_Name(CInt(Row("KUBN")))
        txtTenpo.Text = Format(CInt(Row("TENPO")), "###0")
        lblTenpo_Nm.Text = fncTENPO_Get(CInt(Row("TENPO")))
        txtCond1.Text = Format(CInt(Row("ATEN")), "#######0")
        lblCond1_Nm.Text = fncTENPO_Get(CInt(Row("ATEN")))
        txtTANTO.Text = Format(CInt(Row("TANTO")), "############0")
        lblTanto_Nm.Text = FncTANTO_Get(CInt(Row("TANTO")))
        txtBIKO.Text = CStr(Row("MEMO"))
        ' An NDATE of 0 leaves txtCond2 untouched, so whatever it held before stays visible.
        If (CInt(Row("NDATE")) <> 0) Then
            ' The 0000/00/00 pattern splits an integer into groups of 4, 2 and 2 digits: 12345678
            ' becomes 1234/56/78, and the seven-digit 1234567 gains a leading zero as 0123/45/67.
            txtCond2.Text = Format(CInt(Row("NDATE")), "0000/00/00")
        End If
        txtSDate.Text = Format(CInt(Row("SDATE")), "0000/00/00")
        txtDDate.Text = Format(CInt(Row("DDATE")), "0000/00/00")
        txtDenp.Text = Format(CInt(Row("DENP")), "#######0")
    End Sub
    '==============================================================================
    '   subroutine  :   subIdotz38_03_Display
    '   purpose     :   
    '   Date        :   2010/5/19
    '   Modify      :   店頭在庫増減対応
    '==============================================================================
    Private Sub subIdotz38_03_Display()
        ' Shows a slip in the 03 layout. The move source and destination departments sit in U3 and
        ' D3 and the season sits in U5. Quantity, unit price and total go in D5–D7, and wholesale
        ' values go in U6/U7. The progress, hiding and header steps follow the same order as
        ' subIdotz38_01_Display.
        Dim Row As DataRow
        Dim intMAX As Integer
        Dim intY As Integer
        '-------------------------
        intMAX = mdtbData.Rows.Count - 1
        '-------------------------
        CntFP.mcntFPstrMsg = ""
        CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseDataDispOnly)

        CntFP.mcntFPintPbar(0) = intMAX
        CntFP.mcntFPintPbar(1) = 0

        lblErrAll.Visible = True
        lblErr.Visible = False
        lblErrAll.Text = "エラー明細"

        mrsDENP.Visible = False
        mrsDENP.RowCount = mdtbData.Rows.Count

        For intY = 0 To intMAX
            '-----プログレス表示
            CntFP.mcntFPintPbar(1) = intY
            CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseProgress)
            '--------------------------
            Row = mdtbData.Rows(intY)
            '----最初のレコードのみヘッダー部を出力
            If intY = 0 Then
                ' This layout uses its own header routine, which fills fewer controls than the 01
                ' header.
                subIdotz38_03_Display_Head(Row)
            End If

            '--------------------------
            If (CInt(Row("DELDATE")) = 99999999) Then
                For i As Integer = 0 To 14
                    mrsDENP.Rows(intY).Cells(i).Style.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.Horizontal
                    mrsDENP.Rows(intY).Cells(i).Style.BackColor = Color.Orange
                Next
            End If


            mrsDENP(intY, "U1").Value = Format(CLng(Row("JAN")), "#############0")
            mrsDENP(intY, "D1").Value = CStr(Row("JANNM"))
            mrsDENP(intY, "U2").Value = CStr(Row("MAKERNM"))
            mrsDENP(intY, "D2").Value = CStr(Row("HINBAN"))
            mrsDENP(intY, "U3").Value = CStr(Row("BUMONNM"))        '移動元
            mrsDENP(intY, "D3").Value = CStr(Row("ABUMONNM"))       '移動先
            mrsDENP(intY, "U4").Value = CStr(Row("SIZENM"))
            mrsDENP(intY, "D4").Value = CStr(Row("COLONM"))
            mrsDENP(intY, "U5").Value = CStr(Row("KISETUNM"))
            ' Quantity and both totals are multiplied by -1 before formatting, so a stored KOSU of
            ' -3 shows as 3 and a KOSU of 3 shows as -3. The unit prices UKIN and DKIN keep their
            ' stored sign.
            mrsDENP(intY, "D5").Value = Format(CInt(Row("KOSU")) * -1, "####,##0")
            mrsDENP(intY, "D6").Value = Format(CInt(Row("UKIN")), "####,##0")
            mrsDENP(intY, "D7").Value = Format(CInt(Row("UKEI")) * -1, "####,###,##0")
            '上代に下代を表示する
            If (gintIni下代表示 = 1) Then
                mrsDENP(intY, "U6").Value = Format(CInt(Row("DKIN")), "####,##0")
                mrsDENP(intY, "U7").Value = Format(CInt(Row("DKEI")) * -1, "####,###,##0")
            End If
            '--------------------------
        Next
        ' The grid is shown and focused only after every row has been written.
        mrsDENP.Visible = True
        mrsDENP.Focus()

        CntFP.mcntFPintPbar(0) = 0
        CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseProgress)

    End Sub
    ''' <summary>
    ''' Header for the 03 layout. Unlike the 01 header, it does not touch txtCond1, lblCond1_Nm or
    ''' txtCond2, so those controls keep their earlier values.
    ''' </summary>
    Private Sub subIdotz38_03_Display_Head(ByVal Row As DataRow)
        txtKUBN.Text = Fnc38KUBN_To_Name(CInt(Row("KUBN")))
        txtTenpo.Text = Format(CInt(Row("TENPO")), "###0")
        lblTenpo_Nm.Text = fncTENPO_Get(CInt(Row("TENPO")))
        txtTANTO.Text = Format(CInt(Row("TANTO")), "############0")
        lblTanto_Nm.Text = FncTANTO_Get(CInt(Row("TANTO")))
        txtBIKO.Text = CStr(Row("MEMO"))
        txtSDate.Text = Format(CInt(Row("SDATE")), "0000/00/00")
        txtDDate.Text = Format(CInt(Row("DDATE")), "0000/00/00")
        txtDenp.Text = Format(CInt(Row("DENP")), "#######0")
    End Sub
    '==============================================================================
    '   subroutine  :   subIdotz38_1112_Display
    '   purpose     :   
    '   Date        :   2010/5/19
    '   Modify      :   
    '==============================================================================
    Private Sub subIdotz38_1112_Display()
        ' Shows the 11 and 12 kinds using the same cell placement as the 03 layout, but without
        ' sign reversal and with D3 left blank. The header is filled by
        ' subIdotz38_11_Display_Head.
        Dim Row As DataRow
        Dim intMAX As Integer
        Dim intY As Integer
        '-------------------------
        intMAX = mdtbData.Rows.Count - 1
        '-------------------------
        CntFP.mcntFPstrMsg = ""
        CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseDataDispOnly)

        CntFP.mcntFPintPbar(0) = intMAX
        CntFP.mcntFPintPbar(1) = 0

        lblErrAll.Visible = True
        lblErr.Visible = False
        lblErrAll.Text = "エラー明細"

        mrsDENP.Visible = False
        mrsDENP.RowCount = mdtbData.Rows.Count

        For intY = 0 To intMAX
            '-----プログレス表示
            CntFP.mcntFPintPbar(1) = intY
            CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseProgress)
            '--------------------------
            Row = mdtbData.Rows(intY)
            '----最初のレコードのみヘッダー部を出力
            If intY = 0 Then
                ' This is the only header routine that takes the condition name from the row
                ' instead of from a lookup.
                subIdotz38_11_Display_Head(Row)
            End If

            If (CInt(Row("DELDATE")) = 99999999) Then
                For i As Integer = 0 To 14
                    mrsDENP.Rows(intY).Cells(i).Style.GradientStyle = GrapeCity.Win.MultiRow.GradientStyle.Horizontal
                    mrsDENP.Rows(intY).Cells(i).Style.BackColor = Color.Orange
                Next
            End If

            mrsDENP(intY, "U1").Value = Format(CLng(Row("JAN")), "#############0")
            mrsDENP(intY, "D1").Value = CStr(Row("JANNM"))
            mrsDENP(intY, "U2").Value = CStr(Row("MAKERNM"))
            mrsDENP(intY, "D2").Value = CStr(Row("HINBAN"))
            mrsDENP(intY, "U3").Value = CStr(Row("BUMONNM"))
            mrsDENP(intY, "D3").Value = ""
            mrsDENP(intY, "U4").Value = CStr(Row("SIZENM"))
            mrsDENP(intY, "D4").Value = CStr(Row("COLONM"))
            ' The season goes to U5 here, matching the 03 layout rather than the 01 layout.
            mrsDENP(intY, "U5").Value = CStr(Row("KISETUNM"))
            mrsDENP(intY, "D5").Value = Format(CInt(Row("KOSU")), "####,##0")
            mrsDENP(intY, "D6").Value = Format(CInt(Row("UKIN")), "####,##0")
            mrsDENP(intY, "D7").Value = Format(CInt(Row("UKEI")), "####,###,##0")
            ' Wholesale values go to U6/U7 in this layout, the upper cells that hold selling
            ' prices in the 01 layout.
            If (gintIni下代表示 = 1) Then
                mrsDENP(intY, "U6").Value = Format(CInt(Row("DKIN")), "####,##0")
                mrsDENP(intY, "U7").Value = Format(CInt(Row("DKEI")), "####,###,##0")
            End If

        Next
        mrsDENP.Visible = True
        mrsDENP.Focus()

        ' Zeroing the maximum and repainting ends the progress display.
        CntFP.mcntFPintPbar(0) = 0
        CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseProgress)

    End Sub
    ''' <summary>
    ''' Header for the 1112 layout. txtCond1 shows FRKUBN, and its name is copied straight from the
    ''' FRKUBNNM column instead of being looked up.
    ''' </summary>
    Private Sub subIdotz38_11_Display_Head(ByVal Row As DataRow)
        txtKUBN.Text = Fnc38KUBN_To_Name(CInt(Row("KUBN")))
        txtTenpo.Text = Format(CInt(Row("TENPO")), "###0")
        lblTenpo_Nm.Text = fncTENPO_Get(CInt(Row("TENPO")))
        txtCond1.Text = Format(CInt(Row("FRKUBN")), "#######0")
        lblCond1_Nm.Text = CStr(Row("FRKUBNNM"))
        txtTANTO.Text = Format(CInt(Row("TANTO")), "############0")
        lblTanto_Nm.Text = FncTANTO_Get(CInt(Row("TANTO")))
        txtBIKO.Text = CStr(Row("MEMO"))
        txtSDate.Text = Format(CInt(Row("SDATE")), "0000/00/00")
        txtDDate.Text = Format(CInt(Row("DDATE")), "0000/00/00")
        txtDenp.Text = Format(CInt(Row("DENP")), "#######0")
    End Sub
    ''' <summary>
    ''' Maps the slip kind codes 1, 2, 3, 11 and 12 to their display names. Any other code,
    ''' including 0, returns a single space, so the result is never an empty string.
    ''' </summary>
    Private Function Fnc38KUBN_To_Name(ByVal intKubn As Integer) As String
        Dim strName As String

        strName = " "
        Select Case intKubn
            Case 1
                strName = "移動出庫(店間)"
            Case 2
                strName = "移動入庫(店間)"
            Case 3
                strName = "振替(部門)"
            Case 11
                strName = "振替(マイナス)"
            Case 12
                strName = "振替(プラス)"
        End Select
        Return (strName)
    End Function

    '----------------------------------------------------------------------------------------------
    '   Name        : subLOCAL_XML_Get
    '   Syntax      : 
    '   Description : 
    '----------------------------------------------------------------------------------------------
    Private Sub subLOCAL_XML_Get()
        'LOCAL
        Dim LOCAL_XML_TEST As String

        ' The settings path is built from gstrAPL_PATH plus a fixed INI subfolder and file name.
        strXml_File = gstrAPL_PATH + "\INI\SK_DENP_DISP_伝票表示.XML"
        'XMLファイル存在の確認
        If System.IO.File.Exists(strXml_File) = True Then
            ' Dir returns the bare file name when the file exists, so the length check passes for
            ' any real file name longer than one character.
            LOCAL_XML_TEST = Dir(strXml_File)
            If Len(LOCAL_XML_TEST) > 1 Then
                ' Any read or deserialize failure is swallowed. Xml設定 then keeps its prior
                ' contents and the subXml_To_Array call below is skipped.
                Try
                    'デシリアライズ
                    ' 読み込む
                    Using readfile As New StreamReader(strXml_File, Shift_JIS)
                        Xml設定 = serializer.Deserialize(readfile)
                    End Using
                    ' subXml_To_Array also runs on the default-building branch, so Xml設定 is
                    ' processed whether it was loaded or built from defaults.
                    subXml_To_Array()
                Catch ex As Exception
                End Try
            End If
        Else
            '存在しないとき。（始めに、この部分を処理するとXMLファィルが生成されます。）
            'XMLファィルを作る場合は、下記を編集します。
            Xml設定.Xmlタイトル = "発注伝票表示, 売上伝票表示, 仕入伝票表示,移動(店間移動)伝票表示, 移動(部門振替)伝票表示,移動(在庫－)伝票表示, 移動(在替＋)伝票表示,棚卸伝票表示,売掛入金伝票表示,買掛支払伝票表示,仕入(返品・値引き)伝票,"
            ' Each header-label list is a comma-separated string with entries in the same order as
            ' the titles in Xmlタイトル. The spaces inside each entry are kept as part of the text.
            Xml設定.Xml伝票区分 = "  伝票区分 :,   伝票区分 :,   伝票区分 :,            伝票区分 :,             伝票区分 :,          伝票区分 :,           伝票区分 :,  伝票区分 :,      伝票区分 :,      伝票区分 :,　    　　  伝票区分 :,"
            Xml設定.Xml店舗 = "    　　事業部 :,   売上店舗 :,   仕入店舗 :,            出荷店舗 :,             振替店舗 :,          振替店舗 :,           振替店舗 :,  棚卸店舗 :,      入力店舗 :,      入力店舗 :,　　　　　　仕入店舗 :,"
            Xml設定.Xmlその他 = "    ブランド :,     得意先 :,     仕入先 :,            入荷店舗 :,               元部門 :,          振替種別 :,           振替種別 :,  端末番号 :,        得意先 :,                ,　　　　　　　仕入先 :,"
            Xml設定.Xml担当者 = "      担当者 :,     担当者 :,     担当者 :,              担当者 :,               担当者 :,            担当者 :,             担当者 :,    担当者 :,        担当者 :,        担当者 :,　　　　　　　担当者 :,"
            Xml設定.Xml備考 = "          備考 :,     メモ１ :,       備考 :,                備考 :,                 備考 :,              備考 :,               備考 :,      備考 :,          備考 :,          備考 :,　　　　　　　  備考 :,"
            Xml設定.Xmlその他2 = "    その他2 :,   レジ番号 :,   委託区分 :,            入荷日付 :,              その他2 :,           その他2 :,            その他2 :,    棚番号 :,       その他2 :,       その他2 :,            委託区分 :,"
            Xml設定.Xmlその他3 = "    その他3 :,       客層 :,     運送料 :,             その他3 :,              その他3 :,           その他3 :,            その他3 :,  入力区分 :,       その他3 :,       その他3 :,                      ,"
            Xml設定.Xmlその他4 = "    その他4 :,    その他4 :,       値引 :,            入荷日 4 :,              その他4 :,           その他4 :,            その他4 :,   その他4 :,       その他4 :,       その他4 :,                      ,"
            Xml設定.Xml備考2 = "        備考2 :,     メモ２ :,            :,               備考2 :,                備考2 :,             備考2 :,              備考2 :,     備考2 :,         備考2 :,         備考2 :,                      ,"
            Xml設定.Xml処理日付 = "  発注日付 :,   売上日付 :,   仕入日付 :,            移動日付 :,             振替日付 :,          振替日付 :,           振替日付 :,  棚卸日付 :,      入金日付 :,      支払日付 :,            処理日付 :,"
            Xml設定.Xml伝票日付 = "  完了日付 :,   伝票日付 :,   伝票日付 :,            伝票日付 :,             伝票日付 :,          処理日付 :,           処理日付 :,  端末番号 :,                ,                ,            伝票日付 :,"
            Xml設定.Xml伝票番号 = "  伝票番号 :,   伝票番号 :,   伝票番号 :,            伝票番号 :,             伝票番号 :,          伝票番号 :,           伝票番号 :,  伝票番号 :,      伝票番号 :,      伝票番号 :,            伝票番号 :,"
            Xml設定.Xmlその他5 = "   合計数量 :,   合計数量 :,   合計数量 :,            合計数量 :,             合計数量 :,          合計数量 :,           合計数量 :,  合計数量 :,      　　　　 :,      　　　　 :,            合計数量 :,"
            Xml設定.Xmlその他6 = "   合計下代 :,   合計下代 :,   合計下代 :,            合計下代 :,             合計下代 :,          合計下代 :,           合計下代 :,  合計下代 :,      　　　　 :,      　　　　 :,            合計下代 :,"
            Xml設定.Xmlその他7 = "   合計上代 :,   合計売価 :,   合計上代 :,            合計上代 :,             合計上代 :,          合計上代 :,           合計上代 :,  合計上代 :,      　　　　 :,      　　　　 :,            合計上代 :,"
            ' The XmlEL_ strings hold comma-separated detail column headings, with a separate list
            ' for each layout, such as 38_01, 38_03 and 38_11.
            Xml設定.XmlEL_33 = "   品番コード,　  アイテム,　製品仕上日,　　　上代,　　　　　,  　上代計,　合計数量,　　仕入日,  品番名称,　品番情報,店頭投入日,　　　原価,プレス検品,　　下代計,　発注明細,　仕入数量"
            Xml設定.XmlEL_34 = "   商品コード,ブランド名称,アイテム区分,  　サイズ,      数量,  　　上代,　上代合計,  商品名称,  　　品番,  　　　　,　　カラー,　　　季節,　　　    ,    値引額,　　　　　,  　　　  "
            Xml設定.XmlEL_36 = "   品番コード,  　アイテム,　          ,　　　上代,　　　　　,  　上代計,　合計数量,  発注日付,  品番名称,　品番情報,店頭投入日,　　　原価,プレス検品,　　下代計,　仕入明細,　発注番号"
            Xml設定.XmlEL_38_01 = "商品コード,ブランド名称,アイテム区分,  　サイズ,      数量,  　　上代,　上代合計,  商品名称,  　　品番,  　　　　,　　カラー,　　　季節,　　　下代,　下代合計,　　　　　,  　　　  "
            Xml設定.XmlEL_38_03 = "商品コード,ブランド名称,　移動元部門,  　サイズ,      数量,  　　上代,　上代合計,  商品名称,  　　品番,移動先部門,　　カラー,　　　季節,　　　下代,　下代合計,　　　　　,  　　　  "
            Xml設定.XmlEL_38_11 = "商品コード,ブランド名称,アイテム区分,  　サイズ,      数量,  　　上代,　上代合計,  商品名称,  　　品番,　　　　　,　　カラー,　　　季節,　　　下代,　下代合計,　　　　　,  　　　  "
            Xml設定.XmlEL_38_12 = "商品コード,ブランド名称,アイテム区分,  　サイズ,      数量,  　　上代,　上代合計,  商品名称,  　　品番,　　　　　,　　カラー,　　　季節,　　　下代,　下代合計,　　　　　,  　　　  "
            Xml設定.XmlEL_39 = "   商品コード,ブランド名称,アイテム区分,  　サイズ,      数量,  　　上代,　上代合計,  商品名称,  　　品番,エラー内容,　　カラー,　　　季節,　　　下代,　下代合計,　　　　　,  　　　  "
            Xml設定.XmlEL_TENDER = " 取引明細, 　     取引,        金額,      金額,クレジット,クレジット,回数,,,,</XmlEL_TENDER>"
            Xml設定.XmlEL_40 = "　　　　　　 ,　　　　　　, 　     備考,      備考,      備考,      入金科目,　　科目名称," & _
                             "    　　　　,　　　　　　,　　　 入金金額,  ,  ,  ,  ,  ,  ,  ,  ,"
            Xml設定.XmlEL_41 = "支払先コード ,　支払先名称,     　 備考,      備考,      備考,　　　支払科目,    科目名称," & _
                             "  　支払金額,  振込手数料,　　　支払合計 ,  ,  ,  ,  ,  ,  ,  ,  ,"
            Xml設定.XmlEL_36_01 = "商品コード,ブランド名称,アイテム区分,  　サイズ,      数量,  　　上代,　上代合計,  商品名称,  　　品番,  　　　　,　　カラー,　　　季節,　　　原価,　原価合計,　　　　　,  　　　  "
            'このクラスをシリアライズ(XML形式に)してファイルに保存する
            subXml_To_Array()
            ' The defaults are written as Shift_JIS with append set to False, so an existing file
            ' would be replaced. On the next call the file is found and the deserialize branch is
            ' taken.
            Dim writing_file As New StreamWriter(strXml_File, False, Shift_JIS)
            serializer.Serialize(writing_file, Xml設定)
            writing_file.Close()
        End If
    End Sub

End Class
