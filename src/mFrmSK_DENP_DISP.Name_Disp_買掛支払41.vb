' Sets up the slip-display form for each slip type and fills it for the payables-payment type.
' Each *_Name_Disp routine installs a MultiRow template, calls subALL_Set with an index that picks
' the title and the 15 caption labels from per-type arrays, hides the caption/text pairs that type
' does not use, and writes the grid's column header captions. For payables payment,
' sub買掛支払41_Make_SQL builds mstrSQL, and sub買掛支払41_Display fills the grid from mdtbData, taking
' the header from the first row. Clicking a grid cell opens a modal item-info, order-detail or
' purchase-detail form, using helpers that read and fill shared lookup objects. subALL_Set must
' run before the hiding loops, because it makes all 15 pairs visible again.
Imports GrapeCity.Win.MultiRow
Imports common
Partial Public Class mFrmSK_DENP_DISP
    Inherits Form
    '   *** 2020/02/07 Upd End ***

    '   *** 2020/03/24 Upd Start ***
    '出荷発注
    Private Sub subUrtzm34_Name_Disp()
        ' A fresh template replaces the grid layout before any header cell is written, so the
        ' header loop below addresses cells of this template's first column header.
        Dim Template As New Template_FrmSK_DENP_DISP
        '   *** 2020/05/13 Upd Start ***
        Dim i As Integer
        '   *** 2020/05/13 Upd End ***
        mrsDENP.Template = Template

        '共通処理
        Call subALL_Set(1)

        '   *** 2020/05/13 Upd Start ***
        For i = 1 To 15
            ' subALL_Set has just made every pair visible, so only the listed indexes change here:
            ' pairs 8 and 14 are hidden and every other pair stays shown.
            Select Case i
                Case 8, 14
                    mudtlblArray(i).Visible = False
                    mudttxtArray(i).Visible = False
                Case Else
                    '何もしない
            End Select
        Next
        '   *** 2020/05/13 Upd End ***

        lblTenpo_Nm.Visible = True
        lblCond1_Nm.Visible = True
        lblTanto_Nm.Visible = True

        '手入力伝票表示用マルチロウヘッダー
        For i = 0 To 13
            ' Header row 0 takes 14 captions, cells 0 to 13, so strEL_34 and the template header
            ' must both reach index 13.
            mrsDENP.ColumnHeaders(0).Cells(i).Value = strEL_34(i)
        Next i

    End Sub

    '   *** 2020/05/13 Upd End ***

    '発注
    Private Sub subSitzm36_Name_Disp()
        ' This type uses the order/purchase template, whose first column header is written up to
        ' cell 15 below, so it must have at least 16 cells.
        Dim Template As New Template_FrmSK_DENP_DISP発注仕入
        '   *** 2020/05/13 Upd Start ***
        Dim i As Integer
        '   *** 2020/05/13 Upd End ***
        mrsDENP.Template = Template

        '共通処理
        Call subALL_Set(2)

        ' Only pair 9 is hidden for this type; the other 14 keep the captions set by
        ' subALL_Set(2).
        For i = 1 To 15
            Select Case i
                Case 9
                    mudtlblArray(i).Visible = False
                    mudttxtArray(i).Visible = False
                Case Else
                    '何もしない
            End Select
        Next

        lblTenpo_Nm.Visible = True
        lblCond1_Nm.Visible = True
        lblTanto_Nm.Visible = True

        '手入力伝票表示用マルチロウヘッダー
        For i = 0 To 15
            ' Sixteen captions (0 to 15) are copied, two more than the routines that use the base
            ' template.
            mrsDENP.ColumnHeaders(0).Cells(i).Value = strEL_36(i)
        Next i
    End Sub

    '   *** 2020/05/13 Upd End ***
    '移動38_返品
    Private Sub subIdotz38_01_Name_Disp()
        ' Return slips use caption set 3, which they share with the loss routine below.
        Dim Template As New Template_FrmSK_DENP_DISP
        '   *** 2020/05/13 Upd Start ***
        Dim i As Integer
        '   *** 2020/05/13 Upd End ***
        mrsDENP.Template = Template

        '共通処理
        Call subALL_Set(3)

        '非表示項目等制御
        '   *** 2020/05/13 Upd Start ***

        For i = 1 To 15
            Select Case i
                ' Six pairs are hidden, leaving pairs 1 to 6 and 10 to 12 on screen.
                Case 7, 8, 9, 13, 14, 15
                    mudtlblArray(i).Visible = False
                    mudttxtArray(i).Visible = False
                Case Else
                    '何もしない
            End Select
        Next

        '   *** 2020/05/13 Upd End ***

        lblTenpo_Nm.Visible = True
        lblCond1_Nm.Visible = True
        lblTanto_Nm.Visible = True

        '手入力伝票表示用マルチロウヘッダー
        '   *** 2020/05/13 Upd Start ***
        For i = 0 To 13
            mrsDENP.ColumnHeaders(0).Cells(i).Value = strEL_38_01(i)
        Next i
        '   *** 2020/05/13 Upd End ***

    End Sub

    '移動38_ロス
    Private Sub subIdotz38_02_Name_Disp()

        ' Same template, caption set 3, hidden pairs and header array as the return routine above,
        ' so both slip kinds look identical on screen.
        Dim Template As New Template_FrmSK_DENP_DISP
        '   *** 2020/05/13 Upd Start ***
        Dim i As Integer
        '   *** 2020/05/13 Upd End ***
        mrsDENP.Template = Template

        '共通処理
        Call subALL_Set(3)

        '非表示項目等制御
        '   *** 2020/05/13 Upd Start ***

        For i = 1 To 15
            Select Case i
                Case 7, 8, 9, 13, 14, 15
                    mudtlblArray(i).Visible = False
                    mudttxtArray(i).Visible = False
                Case Else
                    '何もしない
            End Select
        Next

        '   *** 2020/05/13 Upd End ***

        lblTenpo_Nm.Visible = True
        lblCond1_Nm.Visible = True
        lblTanto_Nm.Visible = True

        '手入力伝票表示用マルチロウヘッダー
        '   *** 2020/05/13 Upd Start ***
        For i = 0 To 13
            mrsDENP.ColumnHeaders(0).Cells(i).Value = strEL_38_01(i)
        Next i
        '   *** 2020/05/13 Upd End ***

    End Sub

    '移動38_補助商品
    Private Sub subIdotz38_03_Name_Disp()
        ' Caption set 4; besides the pairs hidden for returns, this type also hides pairs 3 and 6.
        Dim Template As New Template_FrmSK_DENP_DISP
        '   *** 2020/05/13 Upd Start ***
        Dim i As Integer
        '   *** 2020/05/13 Upd End ***
        mrsDENP.Template = Template

        '共通処理
        Call subALL_Set(4)

        '非表示項目等制御
        '   *** 2020/05/13 Upd Start ***

        For i = 1 To 15
            Select Case i
                Case 3, 6, 7, 8, 9, 13, 14, 15
                    mudtlblArray(i).Visible = False
                    mudttxtArray(i).Visible = False
                Case Else
                    '何もしない
            End Select
        Next

        '   *** 2020/05/13 Upd End ***

        lblTenpo_Nm.Visible = True
        ' For this type the Cond1 name label is hidden, while the store and staff name labels stay
        ' visible.
        lblCond1_Nm.Visible = False
        lblTanto_Nm.Visible = True

        '手入力伝票表示用マルチロウヘッダー
        '   *** 2020/05/13 Upd Start ***
        For i = 0 To 13
            mrsDENP.ColumnHeaders(0).Cells(i).Value = strEL_38_03(i)
        Next i
        '   *** 2020/05/13 Upd End ***

    End Sub

    '移動38_返品返品現金
    Private Sub subIdotz38_11_Name_Disp()
        '   *** 2020/05/13 Upd Start ***
        Dim i As Integer
        '   *** 2020/05/13 Upd End ***
        Dim Template As New Template_FrmSK_DENP_DISP
        ' Caption set 5 is used; the hidden pairs match the credit-return routine below.
        mrsDENP.Template = Template

        '共通処理
        Call subALL_Set(5)

        '非表示項目等制御
        '   *** 2020/05/13 Upd Start ***

        For i = 1 To 15
            Select Case i
                Case 6, 7, 8, 9, 13, 14, 15
                    mudtlblArray(i).Visible = False
                    mudttxtArray(i).Visible = False
                Case Else
                    '何もしない
            End Select
        Next

        '   *** 2020/05/13 Upd End ***

        lblTenpo_Nm.Visible = True
        lblCond1_Nm.Visible = True
        lblTanto_Nm.Visible = True

        '手入力伝票表示用マルチロウヘッダー
        '   *** 2020/05/13 Upd Start ***
        For i = 0 To 6
            ' Cells 0 to 6 take captions from strEL_38_11.
            mrsDENP.ColumnHeaders(0).Cells(i).Value = strEL_38_11(i)
        Next i

        ' Cells 7 to 13 take captions from strEL_38_12 at the same index i, so strEL_38_12 must
        ' have at least 14 entries even though only its upper half is read here.
        For i = 7 To 13
            mrsDENP.ColumnHeaders(0).Cells(i).Value = strEL_38_12(i)
        Next i
        '   *** 2020/05/13 Upd End ***

    End Sub

    '移動38_返品返品掛
    Private Sub subIdotz38_12_Name_Disp()
        ' Caption set 6; all 14 header captions come from strEL_38_12, unlike the cash variant,
        ' which mixes two arrays.
        Dim Template As New Template_FrmSK_DENP_DISP
        '   *** 2020/05/13 Upd Start ***
        Dim i As Integer
        '   *** 2020/05/13 Upd End ***
        mrsDENP.Template = Template

        '共通処理
        Call subALL_Set(6)

        '非表示項目等制御
        '   *** 2020/05/13 Upd Start ***

        For i = 1 To 15
            Select Case i
                Case 6, 7, 8, 9, 13, 14, 15
                    mudtlblArray(i).Visible = False
                    mudttxtArray(i).Visible = False
                Case Else
                    '何もしない
            End Select
        Next

        '   *** 2020/05/13 Upd End ***

        lblTenpo_Nm.Visible = True
        lblCond1_Nm.Visible = True
        lblTanto_Nm.Visible = True

        '手入力伝票表示用マルチロウヘッダー
        '   *** 2020/05/13 Upd Start ***
        For i = 0 To 13
            mrsDENP.ColumnHeaders(0).Cells(i).Value = strEL_38_12(i)
        Next i
        '   *** 2020/05/13 Upd End ***

    End Sub

    '棚卸
    Private Sub subTnatz39_Name_Disp()
        ' Stocktaking uses caption set 7 and hides seven pairs, and also hides the Cond1 name
        ' label.
        Dim Template As New Template_FrmSK_DENP_DISP
        '   *** 2020/05/13 Upd Start ***
        Dim i As Integer
        '   *** 2020/05/13 Upd End ***
        mrsDENP.Template = Template

        '共通処理
        Call subALL_Set(7)

        '非表示項目等制御
        '   *** 2020/05/13 Upd Start ***

        For i = 1 To 15
            Select Case i
                Case 5, 8, 9, 11, 13, 14, 15
                    mudtlblArray(i).Visible = False
                    mudttxtArray(i).Visible = False
                Case Else
                    '何もしない
            End Select
        Next

        '   *** 2020/05/13 Upd End ***

        lblTenpo_Nm.Visible = True
        lblCond1_Nm.Visible = False
        lblTanto_Nm.Visible = True

        '手入力伝票表示用マルチロウヘッダー
        '   *** 2020/05/13 Upd Start ***
        For i = 0 To 13
            mrsDENP.ColumnHeaders(0).Cells(i).Value = strEL_39(i)
        Next i
        '   *** 2020/05/13 Upd End ***

    End Sub

    '売掛入金
    Private Sub sub売掛入金40_Name_Disp()
        ' Receipts use the receipt/payment template, which gets only 10 header captions (cells 0
        ' to 9).
        Dim Template As New Template_FrmSK_DENP_DISP入払
        '   *** 2020/05/13 Upd Start ***
        Dim i As Integer
        '   *** 2020/05/13 Upd End ***
        mrsDENP.Template = Template

        '共通処理
        Call subALL_Set(8)

        '非表示項目等制御
        '   *** 2020/05/13 Upd Start ***

        For i = 1 To 15
            ' Nine pairs are hidden, leaving pairs 1 to 4, 10 and 12 visible.
            Select Case i
                Case 5, 6, 7, 8, 9, 11, 13, 14, 15
                    mudtlblArray(i).Visible = False
                    mudttxtArray(i).Visible = False
                Case Else
                    '何もしない
            End Select
        Next

        '   *** 2020/05/13 Upd End ***

        lblTenpo_Nm.Visible = True
        lblCond1_Nm.Visible = True
        lblTanto_Nm.Visible = True

        '手入力伝票表示用マルチロウヘッダー
        '   *** 2020/05/13 Upd Start ***
        For i = 0 To 9
            mrsDENP.ColumnHeaders(0).Cells(i).Value = strEL_40(i)
        Next i
        '   *** 2020/05/13 Upd End ***

    End Sub

    '買掛支払
    Private Sub sub買掛支払41_Name_Disp()
        ' Payables payment uses the same template as receivable receipts but caption set 9, and
        ' also hides pair 3 and the Cond1 name label.
        Dim Template As New Template_FrmSK_DENP_DISP入払
        '   *** 2020/05/13 Upd Start ***
        Dim i As Integer
        '   *** 2020/05/13 Upd End ***
        mrsDENP.Template = Template

        '共通処理
        Call subALL_Set(9)

        '非表示項目等制御
        '   *** 2020/05/13 Upd Start ***

        For i = 1 To 15
            Select Case i
                Case 3, 5, 6, 7, 8, 9, 11, 13, 14, 15
                    mudtlblArray(i).Visible = False
                    mudttxtArray(i).Visible = False
                Case Else
                    '何もしない
            End Select
        Next

        '   *** 2020/05/13 Upd End ***

        lblTenpo_Nm.Visible = True
        lblCond1_Nm.Visible = False
        lblTanto_Nm.Visible = True

        '手入力伝票表示用マルチロウヘッダー
        '   *** 2020/05/13 Upd Start ***
        For i = 0 To 9
            mrsDENP.ColumnHeaders(0).Cells(i).Value = strEL_41(i)
        Next i
        '   *** 2020/05/13 Upd End ***

    End Sub

    '発注36下代価格表示
    Private Sub subSitzm36_01_Name_Disp()
        ' Caption set 10 with the base template; pair 14 depends on a setting below.
        Dim Template As New Template_FrmSK_DENP_DISP
        '   *** 2020/06/30 Upd Start ***
        Dim i As Integer
        '   *** 2020/06/30 Upd End ***
        mrsDENP.Template = Template

        '共通処理
        Call subALL_Set(10)

        '非表示項目等制御
        '   *** 2020/05/13 Upd Start ***

        For i = 1 To 15
            Select Case i
                Case 7, 8, 9
                    mudtlblArray(i).Visible = False
                    mudttxtArray(i).Visible = False
                Case Else
                    '何もしない
            End Select
        Next

        '   *** 2020/05/13 Upd End ***

        If gintIni下代表示 = 0 Then
            ' Pair 14 is hidden only when gintIni下代表示 is exactly 0; any other value leaves it
            ' visible.
            mudtlblArray(14).Visible = False
            mudttxtArray(14).Visible = False
        End If

        lblTenpo_Nm.Visible = True
        lblCond1_Nm.Visible = True
        lblTanto_Nm.Visible = True

        '手入力伝票表示用マルチロウヘッダー
        '   *** 2020/05/13 Upd Start ***
        For i = 0 To 13
            mrsDENP.ColumnHeaders(0).Cells(i).Value = strEL_36_01(i)
        Next i
        '   *** 2020/05/13 Upd End ***

    End Sub

    '   *** 2020/03/24 Upd End ***

    '共通処理
    Private Sub subALL_Set(ByVal intDENP As Integer)
        ' intDENP picks the same position in every caption array, so it must be within the bounds
        ' of all of them; the routines here pass 0 to 10.
        Dim i As Integer

        lblTITLE.Text = strタイトル(intDENP)

        ' Every pair is made visible and its caption blanked first, so hiding done for a
        ' previously shown slip type cannot carry over to this one.
        For i = 1 To 15
            mudtlblArray(i).Visible = True
            mudtlblArray(i).Text = ""
            mudttxtArray(i).Visible = True
        Next

        mudtlblArray(1).Text = str伝票区分(intDENP)
        mudtlblArray(2).Text = str店舗(intDENP)
        mudtlblArray(3).Text = strその他(intDENP)
        mudtlblArray(4).Text = str担当者(intDENP)
        mudtlblArray(5).Text = str備考(intDENP)
        mudtlblArray(6).Text = strその他2(intDENP)
        mudtlblArray(7).Text = strその他3(intDENP)
        mudtlblArray(8).Text = strその他4(intDENP)
        mudtlblArray(9).Text = str備考2(intDENP)
        mudtlblArray(10).Text = str処理日付(intDENP)
        ' The slots addressed by C_検索 and C_選択 receive the slip-date and slip-number captions;
        ' every other slot is set by a literal index.
        mudtlblArray(C_検索).Text = str伝票日付(intDENP)
        mudtlblArray(C_選択).Text = str伝票番号(intDENP)
        mudtlblArray(13).Text = strその他5(intDENP)
        mudtlblArray(14).Text = strその他6(intDENP)
        mudtlblArray(15).Text = strその他7(intDENP)
    End Sub

    '発注33
    Private Sub subHatyu33_Normal_Name_Disp()
        ' Orders use caption set 0; here the header captions are written before the name labels
        ' are made visible, which has no effect on the result.
        Dim Template As New Template_FrmSK_DENP_DISP
        Dim i As Integer
        mrsDENP.Template = Template

        '共通処理
        Call subALL_Set(0)

        '非表示項目等制御
        For i = 1 To 15
            Select Case i
                Case 6, 7, 8, 11, 13, 14, 15
                    mudtlblArray(i).Visible = False
                    mudttxtArray(i).Visible = False
                Case Else
                    '何もしない
            End Select
        Next

        '手入力伝票表示用マルチロウヘッダー
        For i = 0 To 13
            mrsDENP.ColumnHeaders(0).Cells(i).Value = strEL_33(i)
        Next i

        lblTenpo_Nm.Visible = True
        lblCond1_Nm.Visible = True
        lblTanto_Nm.Visible = True
    End Sub

    '発注36
    Private Sub subSitzm36_Normal_Name_Disp()
        ' Same caption set 2 and hidden pair as subSitzm36_Name_Disp, but with the base template
        ' and only 14 header captions from strEL_36.
        Dim Template As New Template_FrmSK_DENP_DISP
        Dim i As Integer
        mrsDENP.Template = Template

        '共通処理
        Call subALL_Set(2)

        For i = 1 To 15
            Select Case i
                Case 9
                    mudtlblArray(i).Visible = False
                    mudttxtArray(i).Visible = False
                Case Else
                    '何もしない
            End Select
        Next

        lblTenpo_Nm.Visible = True
        lblCond1_Nm.Visible = True
        lblTanto_Nm.Visible = True

        '手入力伝票表示用マルチロウヘッダー
        For i = 0 To 13
            mrsDENP.ColumnHeaders(0).Cells(i).Value = strEL_36(i)
        Next i
    End Sub

    '買掛支払 SQL作成
    Private Sub sub買掛支払41_Make_SQL()
        ' The result is left in mstrSQL for the caller to run; the item, FROM, WHERE and ORDER
        ' parts are also kept in their own fields.
        mstrSQL = ""

        mstrSQL_Item = " SELECT "
        mstrSQL_Item &= "  NVL(A.S_DATE    ,0   ) AS SDATE "
        mstrSQL_Item &= " ,NVL(A.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item &= " ,NVL(A.DENP      ,0   ) AS DENP  "
        mstrSQL_Item &= " ,NVL(A.TANTO     ,0   ) AS TANTO "
        mstrSQL_Item &= " ,NVL(A.SIIRE     ,0   ) AS SIIRE "
        mstrSQL_Item &= " ,NVL(C.NM        ,' ' ) AS SIIRENM "
        mstrSQL_Item &= " ,NVL(A.KUBN      ,0   ) AS KAMOKU "
        mstrSQL_Item &= " ,NVL(B.NM        ,' ' ) AS KAMOKUNM "
        ' KEI1 is the total minus the fee, each null counted as 0; for example SKEI 10000 and
        ' TESURYO 330 give KEI1 9670, KEI2 330 and KEI3 10000.
        mstrSQL_Item &= " ,NVL(A.SKEI,0) - NVL(A.TESURYO,0) AS KEI1 "
        mstrSQL_Item &= " ,NVL(A.TESURYO   ,0   ) AS KEI2 "
        mstrSQL_Item &= " ,NVL(A.SKEI      ,0   ) AS KEI3 "
        mstrSQL_Item &= " ,NVL(A.MEMO      ,' ' ) AS BIKOU "
        mstrSQL_Item &= " ,NVL(A.DELDATE   ,0   ) AS DELDATE "

        mstrSQL_From = " FROM  SITZT A , SNAME B , SIIRE C "

        ' The company, date, store and sequence keys are concatenated as integer literals from
        ' globals, which must be set before this call.
        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        ' Both live rows (0) and deleted rows (99999999) are fetched; the display step paints the
        ' deleted ones orange.
        mstrSQL_Where &= "  AND A.DELDATE IN( 0,99999999 ) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE  = " & gintInSdate
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
        ' Only rows whose KUBN is in 30 to 39 are part of this payment slip.
        mstrSQL_Where &= "   AND A.KUBN  BETWEEN  30 AND 39 "
        mstrSQL_Where = mstrSQL_Where & "   AND A.SEQ    = " & gintInSEQ
        ' Oracle (+) outer joins keep a payment row even when no name exists in SNAME (MAIN 4, SUB
        ' = KUBN) or in SIIRE; NVL then supplies a single space as the name.
        mstrSQL_Where &= "   AND A.KAISYA = B.KAISYA(+) "
        mstrSQL_Where &= "   AND 4        = B.MAIN(+) "
        mstrSQL_Where &= "   AND A.KUBN   = B.SUB(+) "
        mstrSQL_Where &= "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where &= "   AND A.SIIRE  = C.CD(+) "

        ' Rows come back in GYO order, which is the order the grid shows them.
        mstrSQL_Order = " ORDER BY A.GYO "

        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order
    End Sub

    '買掛支払 明細表示
    Private Sub sub買掛支払41_Display()
        Dim j As Integer
        Dim i As Integer
        ' With no rows, intMax is -1: the loop is skipped, the header is not filled and the
        ' progress maximum is set to -1.
        Dim intMax As Integer = mdtbData.Rows.Count - 1

        CntFP.mcntFPstrMsg = ""
        CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseDataDispOnly)
        CntFP.mcntFPintPbar(0) = intMax
        CntFP.mcntFPintPbar(1) = 0

        lblErrAll.Visible = True
        lblErr.Visible = False
        lblErrAll.Text = "エラー明細"

        ' The grid is hidden while it is filled, and RowCount is set to the row count first so
        ' every index i used below exists.
        mrsDENP.Visible = False
        mrsDENP.RowCount = mdtbData.Rows.Count

        For i = 0 To intMax
            CntFP.mcntFPintPbar(1) = i
            CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseProgress)

            Dim Row As DataRow = mdtbData.Rows(i)

            ' Header fields are taken from the first row only.
            If i = 0 Then
                Call sub買掛支払41_Display_Head(Row)
            End If

            '削除行
            If CInt(Row("DELDATE")) = 99999999 Then
                ' Only cells 0 to 8 of a deleted row get a plain orange background; the gradient
                ' is removed first so the color shows, and any later cells keep their style.
                For j = 0 To 8
                    mrsDENP.Rows(i).Cells(j).Style.GradientStyle = GradientStyle.None
                    mrsDENP.Rows(i).Cells(j).Style.BackColor = Color.Orange
                Next j
            End If

            ' CInt throws if a value is outside the Integer range. "#####0" prints 0 for zero
            ' instead of a blank.
            mrsDENP(i, "SIIRE").Value = Format(CInt(Row("SIIRE")), "#####0")
            mrsDENP(i, "SIIRENM").Value = CStr(Row("SIIRENM"))
            mrsDENP(i, "KAMOKU").Value = Format(CInt(Row("KAMOKU")), "#0")
            mrsDENP(i, "KAMOKUNM").Value = CStr(Row("KAMOKUNM"))
            mrsDENP(i, "BIKOU").Value = CStr(Row("BIKOU"))
            ' The amount format groups by thousands, e.g. 1234567 becomes "1,234,567" and -9670
            ' becomes "-9,670".
            mrsDENP(i, "KEI1").Value = Format(CInt(Row("KEI1")), "####,###,##0")
            mrsDENP(i, "KEI2").Value = Format(CInt(Row("KEI2")), "####,###,##0")
            mrsDENP(i, "KEI3").Value = Format(CInt(Row("KEI3")), "####,###,##0")
        Next i

        ' The grid is shown again and focused only after every row is filled.
        mrsDENP.Visible = True
        mrsDENP.Focus()

        ' Setting the progress maximum back to 0 clears the progress display.
        CntFP.mcntFPintPbar(0) = 0
        CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseProgress)
    End Sub

    '買掛支払 ヘッダー表示
    Private Sub sub買掛支払41_Display_Head(ByVal Row As DataRow)
        ' The slip kind text is fixed, not read from the row.
        txtKUBN.Text = "買掛支払"
        txtTenpo.Text = Format(CInt(Row("TENPO")), "###0")
        lblTenpo_Nm.Text = fncTENPO_Get(CInt(Row("TENPO")))
        txtTANTO.Text = Format(CInt(Row("TANTO")), "############0")
        lblTanto_Nm.Text = FncTANTO_Get(CInt(Row("TANTO")))
        ' SDATE is an 8-digit integer split by the mask, e.g. 12345678 becomes "1234/56/78".
        txtSDate.Text = Format(CInt(Row("SDATE")), "0000/00/00")
        txtDenp.Text = Format(CInt(Row("DENP")), "#######0")
    End Sub

    '明細クリック
    Private Sub mrsDENP_CellContentClick(ByVal sender As Object, ByVal e As CellEventArgs) Handles mrsDENP.CellContentClick
        ' Only slip numbers 330 and 360 react to clicks; D2 opens item info for both, while D7
        ' opens order details for 330 and purchase details for 360.
        Select Case gintInDenpNo
            Case 330
                Select Case e.CellName
                    Case "D2"
                        Call subMrsDenp_品番情報(e.RowIndex)
                    Case "D7"
                        Call SubMrsDenp_発注明細(e.RowIndex)
                End Select
            Case 360
                Select Case e.CellName
                    Case "D2"
                        Call subMrsDenp_品番情報(e.RowIndex)
                    Case "D7"
                        Call SubMrsDenp_仕入明細(e.RowIndex)
                End Select
        End Select
    End Sub

    '品番情報表示
    Private Sub subMrsDenp_品番情報(ByVal intGyo As Integer)
        ' Reads cells U1, D1 and U2 of the clicked grid row and the BUMON, MAKER, HINBAN and ITAK
        ' columns of the matching mdtbData row, so those columns must be in the loaded data.
        Dim frm As mFrmSK_品番情報
        Dim i As Integer
        Dim Row As DataRow = mdtbData.Rows(intGyo)

        frm = New mFrmSK_品番情報
        Dim strName As String

        With frm
            .txt品番.Text = CStr(mrsDENP(intGyo, "U1").Value)
            .txt品番名称.Text = CStr(mrsDENP(intGyo, "D1").Value)
            .txt部門名称.Text = CStr(mrsDENP(intGyo, "U2").Value)

            ' Caption labels 1 to 6 are fetched with MEIS 0 and blnFlag False, so FncKikak_Get
            ' always runs its query for them.
            For i = 1 To 6
                strName = FncKikak_Get(CInt(Row("BUMON")), i, 0, False)
                Select Case i
                    Case 1
                        .lbl企画１.Text = strName & " : "
                    Case 2
                        .lbl企画２.Text = strName & " : "
                    Case 3
                        .lbl企画３.Text = strName & " : "
                    Case 4
                        .lbl企画４.Text = strName & " : "
                    Case 5
                        .lbl企画５.Text = strName & " : "
                    Case 6
                        .lbl企画６.Text = strName & " : "
                End Select
            Next i

            ' The value labels are blanked first, so a failed item lookup leaves them empty.
            .lblKISETU.Text = ""
            .lblITAK.Text = ""
            .lblKIKAK1.Text = ""
            .lblKIKAK2.Text = ""
            .lblKIKAK3.Text = ""
            .lblKIKAK4.Text = ""
            .lblKIKAK5.Text = ""
            .lblKIKAK6.Text = ""
            .lblHINBAN.Text = ""
            .lblTAG.Text = ""

            ' On success, Fnc品番情報_Get has filled gobjHINBAN, and its element 0 supplies every
            ' value below.
            If Fnc品番情報_Get(CInt(Row("MAKER")), CStr(Row("HINBAN")).Trim) Then
                .lblKISETU.Text = " " & FncSname_Get(3, gobjHINBAN.mudtHINBAN(0).mintKISETU)
                ' ITAK 0 is shown as purchased; any other value is shown as consignment.
                If CInt(Row("ITAK")) = 0 Then
                    .lblITAK.Text = " 買取"
                Else
                    .lblITAK.Text = " 委託"
                End If
                .lblKIKAK1.Text = " " & FncKikak_Get(CInt(Row("BUMON")), 1, gobjHINBAN.mudtHINBAN(0).mintKIKAKCD1, True)
                .lblKIKAK2.Text = " " & FncKikak_Get(CInt(Row("BUMON")), 2, gobjHINBAN.mudtHINBAN(0).mintKIKAKCD2, True)
                .lblKIKAK3.Text = " " & FncKikak_Get(CInt(Row("BUMON")), 3, gobjHINBAN.mudtHINBAN(0).mintKIKAKCD3, True)
                .lblKIKAK4.Text = " " & FncKikak_Get(CInt(Row("BUMON")), 4, gobjHINBAN.mudtHINBAN(0).mintKIKAKCD4, True)
                .lblKIKAK5.Text = " " & FncKikak_Get(CInt(Row("BUMON")), 5, gobjHINBAN.mudtHINBAN(0).mintKIKAKCD5, True)
                .lblKIKAK6.Text = " " & FncKikak_Get(CInt(Row("BUMON")), 6, gobjHINBAN.mudtHINBAN(0).mintKIKAKCD6, True)
                .lblHINBAN.Text = " " & FncSname_Get(gobjHINBAN.mudtHINBAN(0).mintHINKUBN1, gobjHINBAN.mudtHINBAN(0).mintHINKUBN2)
                .lblTAG.Text = " " & FncLBCNT_Get(gobjHINBAN.mudtHINBAN(0).mintLABELNO)
            End If

            ' The dialog is modal, and the form is disposed once it closes.
            .ShowDialog()
            .Dispose()
        End With

        frm = Nothing
    End Sub

    '品番情報取得
    Private Function Fnc品番情報_Get(ByVal intMaker As Integer, ByVal strHINBAN As String) As Boolean
        ' Sets the lookup keys on the shared gobjHINBAN and returns whether Fnc品番_Get succeeded;
        ' callers then read the loaded data from gobjHINBAN, so the keys and results persist
        ' between calls.
        Dim blnRet As Boolean = True

        With gobjHINBAN
            .mintKAISYA = gintInKaisya
            .mintMAKER = intMaker
            .mstrHINBAN = strHINBAN
            If .Fnc品番_Get() Then
            Else
                blnRet = False
            End If
        End With

        Return blnRet
    End Function

    '名称取得
    Public Function FncSname_Get(ByVal intMain As Integer, ByVal lngSub As Long) As String
        ' Returns an empty string when fncSname_Check fails; the keys are left set on the shared
        ' gobjSName.
        Dim strRet As String = ""

        With gobjSName
            .mintKaisya = gintInKaisya
            .mintMain = intMain
            .mlngSub = lngSub
            If .fncSname_Check() Then
                strRet = .mstrSname_Name
            End If
        End With

        Return strRet
    End Function

    '企画名称取得
    Private Function FncKikak_Get(ByVal intBumon As Integer, ByVal intCD As Integer, ByVal intMEIS As Integer, ByVal blnFlag As Boolean) As String
        Dim strRet As String = ""

        ' With blnFlag True and code 0, no query runs and "" is returned, so a product whose plan
        ' code is 0 shows a blank label.
        If blnFlag And intMEIS = 0 Then
        Else
            ' The values after the connection are passed in the same order as the :KAISYA, :BUMON,
            ' :CD and :MEIS placeholders.
            strRet = clsCommDB.FncSQL_Name(mcnnMate, "SELECT NM FROM KIKAK WHERE KAISYA = :KAISYA AND BUMON = :BUMON AND CD = :CD AND MEIS = :MEIS", gintInKaisya, intBumon, intCD, intMEIS)
        End If

        Return strRet
    End Function

    'ラベル名称取得
    Private Function FncLBCNT_Get(ByVal intCD As Integer) As String
        ' Looks up the label name by company and label code.
        Return clsCommDB.FncSQL_Name(mcnnMate, "SELECT NM FROM LBCNT WHERE KAISYA = :KAISYA AND CD = :CD", gintInKaisya, intCD)
    End Function

    '発注明細表示
    Private Sub SubMrsDenp_発注明細(ByVal intGyo As Integer)
        ' Fills the item fields from the clicked row and shows the order lines for that row's
        ' MGYO.
        Dim frm As mFrmSK_発注明細
        Dim Row As DataRow = mdtbData.Rows(intGyo)

        frm = New mFrmSK_発注明細

        With frm
            .txt品番.Text = CStr(mrsDENP(intGyo, "U1").Value)
            .txt品番名称.Text = CStr(mrsDENP(intGyo, "D1").Value)
            .txt部門名称.Text = CStr(mrsDENP(intGyo, "U2").Value)
            .txtHKosu.Text = Format(CInt(mrsDENP(intGyo, "U7").Value), "#,##0")
            ' When D8 is empty, txtSKosu is left as the form set it; otherwise the value is
            ' formatted with thousands separators.
            If CStr(mrsDENP(intGyo, "D8").Value) = "" Then
            Else
                .txtSKosu.Text = Format(CInt(mrsDENP(intGyo, "D8").Value), "#,##0")
            End If

            ' The dialog opens only when Fnc発注明細取得 succeeds and mdtbData_MEISAI has been handed
            ' over; the form is disposed in either case.
            If Fnc発注明細取得(CInt(Row("MGYO"))) Then
                .mdtbData = mdtbData_MEISAI
                .ShowDialog()
            End If
            .Dispose()
        End With

        frm = Nothing
    End Sub

    '仕入明細表示
    Private Sub SubMrsDenp_仕入明細(ByVal intGyo As Integer)
        ' Same flow as the order-detail form, but the U7 value goes to txtSKosu and the lines come
        ' from Fnc仕入明細取得.
        Dim frm As mFrmSK_仕入明細
        Dim Row As DataRow = mdtbData.Rows(intGyo)

        frm = New mFrmSK_仕入明細

        With frm
            .txt品番.Text = CStr(mrsDENP(intGyo, "U1").Value)
            .txt品番名称.Text = CStr(mrsDENP(intGyo, "D1").Value)
            .txt部門名称.Text = CStr(mrsDENP(intGyo, "U2").Value)
            .txtSKosu.Text = Format(CInt(mrsDENP(intGyo, "U7").Value), "#,##0")

            If Fnc仕入明細取得(CInt(Row("MGYO"))) Then
                .mdtbData = mdtbData_MEISAI
                .ShowDialog()
            End If
            .Dispose()
        End With
    End Sub
End Class
