' Builds Oracle-style SQL text for several slip types and loads the returned rows into the mrsDENP
' MultiRow grid and the header text boxes of this form. Each Make_SQL routine fills the shared
' fields mstrSQL_Item, mstrSQL_From, mstrSQL_Where and mstrSQL_Order and joins them into mstrSQL,
' taking the slip key from the gintIn* globals. The matching Display routine reads mdtbData, fills
' the header from its first row, writes one grid row per data row and shades rows whose DELDATE is
' 99999999 orange. CntFP shows progress while rows are written, and name lookups use the primary
' keys of gdtbTENPO, gdtbTANTO and gdtbSIIRE.
Option Strict Off
Option Explicit On
Imports GrapeCity.Win.MultiRow
Imports common

Partial Public Class mFrmSK_DENP_DISP
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Fills the header from one row that carries KUBN, TENPO, HTNO, TANTO, TANA, SKUBN, SDATE and
  ''' DENP; the "0000/00/00" pattern turns an eight-digit integer such as 12345678 into
  ''' "1234/56/78".
  ''' </summary>
  Private Sub subTnatz39_Display_Head(ByVal Row As DataRow)

    txtKUBN.Text = Fnc39KUBN_To_Name(Row("KUBN"))
    txtTenpo.Text = Format(CInt(Row("TENPO")), "###0")
    lblTenpo_Nm.Text = fncTENPO_Get(Row("TENPO"))
    txtCond1.Text = Format(CInt(Row("HTNO")), "#######0")
    txtTANTO.Text = Format(CInt(Row("TANTO")), "############0")
    lblTanto_Nm.Text = FncTANTO_Get(CInt(Row("TANTO")))
    txtCond2.Text = Format(CInt(Row("TANA")), "#######0")
    txtCond3.Text = Fnc39SKUBN_To_Name(Row("SKUBN"))
    txtSDate.Text = Format(CInt(Row("SDATE")), "0000/00/00")
    txtDenp.Text = Format(CInt(Row("DENP")), "#######0")

  End Sub

  ''' <summary>
  ''' Only code 1 has a label; every other code returns a single space rather than an empty string.
  ''' </summary>
  Private Function Fnc39KUBN_To_Name(ByVal intKubn As Integer) As String
    Dim strRetMei As String

    strRetMei = " "
    Select Case intKubn
      Case 1
        strRetMei = "棚卸"
    End Select

    Fnc39KUBN_To_Name = strRetMei

  End Function

  ''' <summary>
  ''' Code 0 gives an empty string and any code other than 0, 1 or 2 gives question marks, so the
  ''' initial single space is never returned.
  ''' </summary>
  Private Function Fnc39TNAERR_To_Name(ByVal intTnaErr As Integer) As String
    Dim strRetMei As String

    strRetMei = " "
    Select Case intTnaErr
      Case 0
        strRetMei = ""
      Case 1
        strRetMei = "商品ナシ"
      Case 2
        strRetMei = "店舗ナシ"
      Case Else
        strRetMei = "????????"
    End Select

    Fnc39TNAERR_To_Name = strRetMei

  End Function


  ''' <summary>
  ''' Codes 0, 1 and 2 have labels; any other code leaves the single space.
  ''' </summary>
  Private Function Fnc39SKUBN_To_Name(ByVal intSKubn As Integer) As String
    Dim strRetMei As String

    strRetMei = " "
    Select Case intSKubn
      Case 0
        strRetMei = "入力"
      Case 1
        strRetMei = "ＨＴ"
      Case 2
        strRetMei = "棚卸記入表"
    End Select

    Fnc39SKUBN_To_Name = strRetMei

  End Function

  ''' <summary>
  ''' Line-detail query: URTZM lines (A) are inner-joined to the URTZT header row (D) on the full
  ''' slip key, and the master tables are outer-joined with (+) so that a line is still listed when
  ''' a master row is missing. Every column is wrapped in NVL so that the CInt and CStr calls in the
  ''' display code never meet DBNull.
  ''' </summary>
  Private Sub subUrtzm34_Make_SQL()

    '-----< ﾒｲﾝ項目 >-------------------------------------------------------------
    mstrSQL_Item = " SELECT "
    mstrSQL_Item = mstrSQL_Item & "  NVL(D.S_DATE    ,0   ) AS SDATE "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(D.TENPO     ,0   ) AS TENPO "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(D.KUBN      ,0   ) AS KUBN  "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(D.REGNO     ,0   ) AS REGNO "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(D.KYAKU     ,0   ) AS KYAKU "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(D.DENP      ,0   ) AS DENP  "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(D.KYKSO     ,0   ) AS KYKSO "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(D.DDATE     ,0   ) AS DDATE "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(D.TANTO     ,0   ) AS TANTO "

    mstrSQL_Item = mstrSQL_Item & " ,NVL(D.MEMO1     ,' ' ) AS MEMO1 "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(D.MEMO2     ,' ' ) AS MEMO2 "

    '2006/11/08 D.DATA1から変更
    mstrSQL_Item = mstrSQL_Item & " ,NVL(D.DATA2     ,0   ) AS DATA2 "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(D.DATA3     ,0   ) AS DATA3  "

    mstrSQL_Item = mstrSQL_Item & " ,NVL(A.JAN       ,0   ) AS  JAN "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(B.NM        ,' ' ) AS  JANNM "

    mstrSQL_Item = mstrSQL_Item & " ,NVL(H.NM        ,' ' ) AS  MAKERNM "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(A.HINBAN    ,' ' ) AS  HINBAN "


    mstrSQL_Item = mstrSQL_Item & " ,NVL(C.NM        ,' ' ) AS  BUMONNM "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(E.NM        ,' ' ) AS  KISETUNM "

    If gintSizeNameType = 0 Then
      mstrSQL_Item = mstrSQL_Item & " ,DECODE(F.SUB,0,' ',NVL(F.NM        ,' ' )) AS  SIZENM "
    Else
      'サイズ
      mstrSQL_Item = mstrSQL_Item & " ,NVL(I.SSIZE , ' ') AS SIZENM  "
    End If

    ' Same three-part switch for the colour name: SNAME G with MAIN 8 when gintColorNameType is 0,
    ' otherwise the COLOR column of SYOHN K matched by JAN.
    If gintColorNameType = 0 Then
      mstrSQL_Item = mstrSQL_Item & " ,DECODE(G.SUB,0,' ',NVL(G.NM        ,' ' )) AS  COLONM "
    Else
      'のれんカラー
      mstrSQL_Item = mstrSQL_Item & " ,NVL(K.COLOR, ' ') AS COLONM  "
    End If

    mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KOSU      ,0   ) AS  KOSU "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(A.URKIN     ,0   ) AS  URKIN "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(A.URKEI     ,0   ) AS  URKEI "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(A.NEBK      ,0   ) AS  NEBK "

    mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DELDATE   ,0   ) AS  DELDATE "

    '-----< ﾌﾛﾑ項目 >-------------------------------------------------------------
    mstrSQL_From = " FROM  URTZM A , SYOHN B , BUMON C , URTZT D "
    mstrSQL_From = mstrSQL_From & "     ,SNAME E , MAKER H "

    ' Adds the table alias that the size-name SELECT branch refers to, so it has to follow the
    ' same flag value.
    If gintSizeNameType = 0 Then
      mstrSQL_From = mstrSQL_From & "     ,SNAME F "
    Else
      'サイズ
      mstrSQL_From = mstrSQL_From & "     ,SYOHN I "
    End If

    If gintColorNameType = 0 Then
      mstrSQL_From = mstrSQL_From & "     ,SNAME G "
    Else
      'のれんカラー
      mstrSQL_From = mstrSQL_From & "     ,SYOHN K "
    End If

    '-----< ﾜｰｸ ｳｪｰﾙｺﾞ項目 >------------------------------------------------------------
    mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
    ' Keeps rows whose DELDATE is 0 or 99999999; the display routines shade the 99999999 rows
    ' orange rather than leaving them out.
    mstrSQL_Where = mstrSQL_Where & "   AND A.DELDATE IN ( 0,99999999 ) "
    mstrSQL_Where = mstrSQL_Where & "   AND A.BGYO    = 0 "


    mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = B.KAISYA(+) "
    '店舗ロック時は SYOHNの店舗を0(商品ﾏｽﾀの基本店0)と仮定
    If gintSyohnTenpoLock = 0 Then
      mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = B.TENPO(+) "
    Else
      mstrSQL_Where = mstrSQL_Where & "   AND 0        = B.TENPO(+) "
    End If
    mstrSQL_Where = mstrSQL_Where & "   AND A.JAN    = B.CD(+) "


    mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = C.KAISYA(+) "
    mstrSQL_Where = mstrSQL_Where & "   AND A.BUMON  = C.CD(+) "

    ' The key values are concatenated into the SQL text as numbers, so gintInSdate, gintInTenpo,
    ' gintInKubn, gintInREGNO and gintInDenp must hold the slip key before this routine runs.
    mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE = " & gintInSdate
    mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
    mstrSQL_Where = mstrSQL_Where & "   AND A.KUBN   = " & gintInKubn
    mstrSQL_Where = mstrSQL_Where & "   AND A.REGNO  = " & gintInREGNO
    mstrSQL_Where = mstrSQL_Where & "   AND A.DENP   = " & gintInDenp

    mstrSQL_Where = mstrSQL_Where & "   AND D.KAISYA = A.KAISYA "
    mstrSQL_Where = mstrSQL_Where & "   AND D.S_DATE = A.S_DATE "
    mstrSQL_Where = mstrSQL_Where & "   AND D.TENPO  = A.TENPO "
    mstrSQL_Where = mstrSQL_Where & "   AND D.KUBN   = A.KUBN "
    mstrSQL_Where = mstrSQL_Where & "   AND D.REGNO  = A.REGNO "
    mstrSQL_Where = mstrSQL_Where & "   AND D.DENP   = A.DENP "

    ' DKUBN 0 selects the header record of URTZT, which supplies the customer, memo and
    ' DATA2/DATA3 values to each line; the tender query reads DKUBN 1 to 10 from the same table.
    mstrSQL_Where = mstrSQL_Where & "   AND D.DKUBN  = 0 "

    mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = E.KAISYA(+) "
    ' SNAME is a shared name table keyed by KAISYA, MAIN and SUB. MAIN 3 is matched against KISETU
    ' here, while other joins use 6, 8, 7, 1 and 2.
    mstrSQL_Where = mstrSQL_Where & "   AND 3        = E.MAIN(+) "
    mstrSQL_Where = mstrSQL_Where & "   AND A.KISETU = E.SUB(+) "

    If gintSizeNameType = 0 Then
      mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = F.KAISYA(+) "
      mstrSQL_Where = mstrSQL_Where & "   AND 6        = F.MAIN(+) "
      mstrSQL_Where = mstrSQL_Where & "   AND A.SIZENO = F.SUB(+) "
    Else
      'サイズ
      mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = I.KAISYA(+) "
      mstrSQL_Where = mstrSQL_Where & "   AND " & If(gintSyohnTenpoLock = 0, "A.TENPO", "0") & " = I.TENPO(+) "
      mstrSQL_Where = mstrSQL_Where & "   AND A.JAN  = I.CD(+) "

    End If

    If gintColorNameType = 0 Then
      mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = G.KAISYA(+) "
      mstrSQL_Where = mstrSQL_Where & "   AND 8        = G.MAIN(+) "
      mstrSQL_Where = mstrSQL_Where & "   AND A.COLONO = G.SUB(+) "
    Else
      'のれんカラー
      mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = K.KAISYA(+) "
      mstrSQL_Where = mstrSQL_Where & "   AND " & If(gintSyohnTenpoLock = 0, "A.TENPO", "0") & " = K.TENPO(+) "
      mstrSQL_Where = mstrSQL_Where & "   AND A.JAN  = K.CD(+) "
    End If

    mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = H.KAISYA(+) "
    mstrSQL_Where = mstrSQL_Where & "   AND A.MAKER  = H.CD(+) "

    ' Ordering by GYO makes the grid rows follow the line order of the slip.
    mstrSQL_Order = " ORDER BY A.GYO "

    mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order

  End Sub

  ''' <summary>
  ''' Tender query: URTZT rows of the same slip with DKUBN 1 to 10, named through SNAME MAIN 7 by
  ''' DKUBN, with the card name from SNAME MAIN 1 by DATA3. The rows are sorted by DKUBN and then by
  ''' GYO, and the routine overwrites the same shared SQL fields as the detail query.
  ''' </summary>
  Private Sub subUrtzm34_Make_SQL_Tender()

    '-----< ﾒｲﾝ項目 >-------------------------------------------------------------
    mstrSQL_Item = " SELECT "
    mstrSQL_Item = mstrSQL_Item & "  NVL(A.DKUBN     ,0   ) AS KEI "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DATA1     ,0   ) AS KINGAKU "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DATA3     ,0   ) AS CREJIT "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DATA4     ,0   ) AS KAISU "

    mstrSQL_Item = mstrSQL_Item & " ,NVL(B.NM        ,' ' ) AS KEINM "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(C.NM        ,' ' ) AS CREJITNM "

    mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DELDATE   ,0   ) AS  DELDATE "

    '-----< ﾌﾛﾑ項目 >-------------------------------------------------------------
    mstrSQL_From = " FROM  URTZT A , SNAME B , SNAME C  "

    '-----< ﾜｰｸ ｳｪｰﾙｺﾞ項目 >------------------------------------------------------------
    mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
    mstrSQL_Where = mstrSQL_Where & "   AND A.DELDATE IN ( 0,99999999 ) "
    mstrSQL_Where = mstrSQL_Where & "   AND A.DKUBN BETWEEN  1 AND 10 "

    mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE = " & gintInSdate
    mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
    mstrSQL_Where = mstrSQL_Where & "   AND A.KUBN   = " & gintInKubn
    mstrSQL_Where = mstrSQL_Where & "   AND A.REGNO  = " & gintInREGNO
    mstrSQL_Where = mstrSQL_Where & "   AND A.DENP   = " & gintInDenp

    mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = B.KAISYA(+) "
    mstrSQL_Where = mstrSQL_Where & "   AND 7        = B.MAIN(+) "
    mstrSQL_Where = mstrSQL_Where & "   AND A.DKUBN  = B.SUB(+) "

    mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = C.KAISYA(+) "
    mstrSQL_Where = mstrSQL_Where & "   AND 1        = C.MAIN(+) "
    mstrSQL_Where = mstrSQL_Where & "   AND A.DATA3  = C.SUB(+) "

    mstrSQL_Order = " ORDER BY A.DKUBN , A.GYO "

    mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order

  End Sub

  ''' <summary>
  ''' For an empty table intMLpp is -1, so the loop never runs, the header is not refreshed and the
  ''' grid gets zero rows.
  ''' </summary>
  Private Sub subUrtzm34_Display()
    Dim intCntGYO As Integer
    Dim intCntLpp As Integer
    Dim intMLpp As Integer

    Dim Row As DataRow

    'ＦＰ表示中ﾒｯｾｰｼﾞ
    CntFP.mcntFPstrMsg = ""

    intMLpp = mdtbData.Rows.Count - 1

    CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseDataDispOnly)

    ' Slot 0 of the progress array holds the last row index and slot 1 the current row, updated on
    ' each pass.
    CntFP.mcntFPintPbar(0) = intMLpp
    CntFP.mcntFPintPbar(1) = 0

    ' The grid stays hidden while its cells are written and is shown again after the loop.
    ' RowCount must be set before any Rows(intCntGYO) is addressed.
    mrsDENP.Visible = False
    mrsDENP.RowCount = mdtbData.Rows.Count

    lblErrAll.Visible = True
    lblErr.Visible = False
    lblErrAll.Text = "エラー明細"

    For intCntGYO = 0 To intMLpp
      CntFP.mcntFPintPbar(1) = intCntGYO
      CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseProgress)

      Row = mdtbData.Rows(intCntGYO)

      ' The header is filled only from the first row. Because the header columns come from D
      ' joined to every line, all rows carry the same header values.
      If intCntGYO = 0 Then
        subUrtzm34_Display_Head(Row)
      End If

      ' Shades cells 0 through 13, so the current template must have at least 14 cells per row.
      If CInt(Row("DELDATE")) = 99999999 Then

        For intCntLpp = 0 To 13
          '行ｶﾗｰ変更 2005/05/18

          mrsDENP.Rows(intCntGYO).Cells(intCntLpp).Style.GradientStyle = GradientStyle.Horizontal
          mrsDENP.Rows(intCntGYO).Cells(intCntLpp).Style.BackColor = Color.Orange
        Next
      End If

      ' JAN goes through CLng because a 13-digit code such as 4901234567890 is larger than the
      ' Integer maximum of 2147483647.
      mrsDENP.Item(intCntGYO, "U1").Value = Format(CLng(Row("JAN")), "#############0")
      mrsDENP.Item(intCntGYO, "D1").Value = CStr(Row("JANNM"))
      mrsDENP.Item(intCntGYO, "U2").Value = CStr(Row("MAKERNM"))
      mrsDENP.Item(intCntGYO, "D2").Value = CStr(Row("HINBAN"))
      mrsDENP.Item(intCntGYO, "U3").Value = CStr(Row("BUMONNM"))
      mrsDENP.Item(intCntGYO, "D3").Value = ""
      mrsDENP.Item(intCntGYO, "U4").Value = CStr(Row("SIZENM"))
      mrsDENP.Item(intCntGYO, "D4").Value = CStr(Row("COLONM"))
      mrsDENP.Item(intCntGYO, "D5").Value = CStr(Row("KISETUNM"))
      ' The "####,##0" pattern inserts thousands separators, so 1234567 becomes "1,234,567". CInt
      ' overflows for values outside the Int32 range.
      mrsDENP.Item(intCntGYO, "U5").Value = Format(CInt(Row("KOSU")), "####,##0")
      mrsDENP.Item(intCntGYO, "D6").Value = ""
      mrsDENP.Item(intCntGYO, "U6").Value = Format(CInt(Row("URKIN")), "####,##0")
      mrsDENP.Item(intCntGYO, "D7").Value = Format(CInt(Row("NEBK")), "####,###,##0")
      mrsDENP.Item(intCntGYO, "U7").Value = Format(CInt(Row("URKEI")), "####,###,##0")

    Next

    mrsDENP.Visible = True
    mrsDENP.Focus()

    ' Setting the maximum back to 0 clears the progress display once all rows are written.
    CntFP.mcntFPintPbar(0) = 0
    CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseProgress)

    'ファンクション表示
    Fkey(C_検索) = True
    subFkey_Function()
  End Sub

  ''' <summary>
  ''' Header for the detail slip; besides the common fields it fills the customer name, the memos,
  ''' REGNO, KYKSO, the second date and the DATA2/DATA3 amounts.
  ''' </summary>
  Private Sub subUrtzm34_Display_Head(ByVal Row As DataRow)

    txtKUBN.Text = Fnc34KUBN_To_Name(Row("KUBN"))
    txtTenpo.Text = Format(CInt(Row("TENPO")), "###0")
    lblTenpo_Nm.Text = fncTENPO_Get(Row("TENPO"))
    txtCond1.Text = Format(CLng(Row("KYAKU")), "############0")

    ' gobjKmf needs the company and the code set before fncKmf_Check is called, and mstrKmf_Name
    ' is read only afterwards, so these steps must stay in this order.
    With gobjKmf
      .mintKaisya = gintInKaisya
      .mlngCd = Row("KYAKU")
      .fncKmf_Check()
      lblCond1_Nm.Text = .mstrKmf_Name
    End With

    txtTANTO.Text = Format(CInt(Row("TANTO")), "############0")
    lblTanto_Nm.Text = FncTANTO_Get(CInt(Row("TANTO")))

    ' The query turns a missing memo into a single space, so an empty memo shows as one blank and
    ' not as DBNull.
    txtBIKO.Text = Row("MEMO1")
    txtBiko2.Text = Row("MEMO2")

    '伝票№
    txtCond2.Text = Format(CInt(Row("REGNO")), "#####0")
    'OK 出庫は棚卸なし
    txtCond3.Text = Format(CInt(Row("KYKSO")), "#####0")

    txtSDate.Text = Format(CInt(Row("SDATE")), "0000/00/00")
    txtDDate.Text = Format(CInt(Row("DDATE")), "0000/00/00")
    txtDenp.Text = Format(CInt(Row("DENP")), "#######0")


    '2006/11/08 DATA1=>DATA2へ変更
    'サイト
    txtCond5.Text = Format(CInt(Row("DATA2")), "###,###,##0")


    '2006/11/08 追加
    '出庫の時は店舗計の追加
    txtCond7.Text = Format(CInt(Row("DATA3")), "###,###,##0")

  End Sub

  ''' <summary>
  ''' Slip-kind label for codes 1 to 4; any other code gives a single space.
  ''' </summary>
  Private Function Fnc34KUBN_To_Name(ByVal intKubn As Integer) As String
    Dim strRetMei As String

    strRetMei = " "
    Select Case intKubn
      Case 1
        strRetMei = "売上"
      Case 2
        strRetMei = "返品"
      Case 3
        strRetMei = "売上取消"
      Case 4
        strRetMei = "返品取消"

    End Select

    Fnc34KUBN_To_Name = strRetMei

  End Function

  ''' <summary>
  ''' Looks up a name by the primary key of gdtbSIIRE and returns at most its first 20 characters,
  ''' or an empty string when no row matches. DataRowCollection.Find requires the table to have a
  ''' primary key.
  ''' </summary>
  Private Function FncSIIRE_Get(ByVal intSIIRE As Integer) As String
    Dim KeysA(0) As Object
    Dim Rowx As DataRow

    '上代検索ｷｰ設定    
    KeysA(0) = intSIIRE

    Rowx = gdtbSIIRE.Rows.Find(KeysA(0))

    If Rowx Is Nothing Then
      FncSIIRE_Get = ""
    Else
      FncSIIRE_Get = Mid(Rowx("NM"), 1, 20)
    End If

  End Function

  ''' <summary>
  ''' Query for the 売掛入金 slip: URTZT rows with KUBN fixed at 30 instead of gintInKubn, and with no
  ''' REGNO or DKUBN filter, so every line of that slip number is returned. DKUBN is named through
  ''' SNAME MAIN 2, and DATA1 becomes the KEI3 amount.
  ''' </summary>
  Private Sub sub売掛入金40_Make_SQL()
    mstrSQL = ""


    mstrSQL_Item = " SELECT "
    mstrSQL_Item = mstrSQL_Item & "  NVL(A.S_DATE    ,0   ) AS SDATE "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TENPO     ,0   ) AS TENPO "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DENP      ,0   ) AS DENP  "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TANTO     ,0   ) AS TANTO "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KYAKU     ,0   ) AS KYAKU "

    mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DKUBN     ,0   ) AS KAMOKU "
    mstrSQL_Item = mstrSQL_Item & " ,NVL(B.NM        ,' ' ) AS KAMOKUNM "

    mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DATA1     ,0   ) AS KEI3 "

    mstrSQL_Item = mstrSQL_Item & " ,NVL(A.MEMO1     ,' ' ) AS BIKOU "

    mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DELDATE   ,0   ) AS DELDATE "


    '-----< ﾌﾛﾑ項目 >-------------------------------------------------------------
    mstrSQL_From = " FROM  URTZT A , SNAME B "


    '-----< ﾜｰｸ ｳｪｰﾙｺﾞ項目 >------------------------------------------------------------
    mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
    mstrSQL_Where = mstrSQL_Where & "  AND A.DELDATE IN( 0,99999999 ) "
    mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE  = " & gintInSdate
    mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
    mstrSQL_Where = mstrSQL_Where & "   AND A.KUBN   = 30 "
    mstrSQL_Where = mstrSQL_Where & "   AND A.DENP   = " & gintInDenp

    mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = B.KAISYA(+) "
    mstrSQL_Where = mstrSQL_Where & "   AND 2        = B.MAIN(+) "
    mstrSQL_Where = mstrSQL_Where & "   AND A.DKUBN  = B.SUB(+) "

    mstrSQL_Order = " ORDER BY A.GYO "
    mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order

  End Sub

  ''' <summary>
  ''' Same fill pattern as the detail display. It shades cells 0 through 8, leaves SIIRE, SIIRENM,
  ''' KEI1 and KEI2 empty, and leaves the function keys unchanged.
  ''' </summary>
  Private Sub sub売掛入金40_Display()
    Dim intCntGYO As Integer
    Dim intCntLpp As Integer
    Dim intMLpp As Integer

    Dim Row As DataRow


    'ＦＰ表示中ﾒｯｾｰｼﾞ
    CntFP.mcntFPstrMsg = ""

    intMLpp = mdtbData.Rows.Count - 1

    CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseDataDispOnly)

    CntFP.mcntFPintPbar(0) = intMLpp
    CntFP.mcntFPintPbar(1) = 0

    lblErrAll.Visible = True
    lblErr.Visible = False
    lblErrAll.Text = "エラー明細"

    '行数設定
    mrsDENP.Visible = False
    mrsDENP.RowCount = mdtbData.Rows.Count

    For intCntGYO = 0 To intMLpp
      CntFP.mcntFPintPbar(1) = intCntGYO
      CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseProgress)

      Row = mdtbData.Rows(intCntGYO)

      If intCntGYO = 0 Then
        sub売掛入金40_Display_Head(Row)
      End If
      If CInt(Row("DELDATE")) = 99999999 Then

        For intCntLpp = 0 To 8
          '行ｶﾗｰ変更 2005/05/18
          mrsDENP.Rows(intCntGYO).Cells(intCntLpp).Style.GradientStyle = GradientStyle.Horizontal
          mrsDENP.Rows(intCntGYO).Cells(intCntLpp).Style.BackColor = Color.Orange
        Next
      End If

      'SIIRE
      mrsDENP.Item(intCntGYO, "SIIRE").Value = ""

      'SIIRENM
      mrsDENP.Item(intCntGYO, "SIIRENM").Value = ""

      'KAMOKU
      mrsDENP.Item(intCntGYO, "KAMOKU").Value = Format(CInt(Row("KAMOKU")), "#0")

      'KAMOKUNM
      mrsDENP.Item(intCntGYO, "KAMOKUNM").Value = CStr(Row("KAMOKUNM"))

      'BIKOU
      mrsDENP.Item(intCntGYO, "BIKOU").Value = CStr(Row("BIKOU"))

      'KEI1
      mrsDENP.Item(intCntGYO, "KEI1").Value = ""

      'KEI2
      mrsDENP.Item(intCntGYO, "KEI2").Value = ""

      'KEI3
      mrsDENP.Item(intCntGYO, "KEI3").Value = Format(CInt(Row("KEI3")), "####,###,##0")


    Next

    mrsDENP.Visible = True
    mrsDENP.Focus()

    CntFP.mcntFPintPbar(0) = 0
    CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseProgress)

  End Sub

  ''' <summary>
  ''' The slip kind is a fixed label here rather than a KUBN lookup; the customer name goes through
  ''' the same gobjKmf call sequence as the detail header.
  ''' </summary>
  Private Sub sub売掛入金40_Display_Head(ByVal Row As DataRow)
    '売掛入金の場合
    txtKUBN.Text = "売掛入金"
    txtTenpo.Text = Format(CInt(Row("TENPO")), "###0")
    lblTenpo_Nm.Text = fncTENPO_Get(Row("TENPO"))
    txtCond1.Text = Format(CLng(Row("KYAKU")), "############0")

    With gobjKmf
      .mintKaisya = gintInKaisya
      .mlngCd = Row("KYAKU")
      .fncKmf_Check()
      lblCond1_Nm.Text = .mstrKmf_Name
    End With

    txtTANTO.Text = Format(CInt(Row("TANTO")), "############0")
    lblTanto_Nm.Text = FncTANTO_Get(CInt(Row("TANTO")))

    txtSDate.Text = Format(CInt(Row("SDATE")), "0000/00/00")
    txtDenp.Text = Format(CInt(Row("DENP")), "#######0")

  End Sub


  ''' <summary>
  ''' Callers pass Row("TENPO") as an Object, which Option Strict Off converts to Integer
  ''' implicitly; a missing store gives an empty name, and found names are cut to 20 characters.
  ''' </summary>
  Private Function fncTENPO_Get(ByVal intTENPO As Integer) As String
    Dim KeysA(0) As Object
    Dim Rowx As DataRow

    '上代検索ｷｰ設定
    KeysA(0) = intTENPO

    Rowx = gdtbTENPO.Rows.Find(KeysA(0))

    If Rowx Is Nothing Then
      fncTENPO_Get = ""
    Else
      fncTENPO_Get = Mid(Rowx("NM"), 1, 20)
    End If

  End Function

  ''' <summary>
  ''' Same lookup pattern against gdtbTANTO, keyed by the staff code passed as a Long.
  ''' </summary>
  Private Function FncTANTO_Get(ByVal lngTANTO As Long) As String
    Dim KeysA(0) As Object
    Dim Rowx As DataRow

    '上代検索ｷｰ設定
    KeysA(0) = lngTANTO

    Rowx = gdtbTANTO.Rows.Find(KeysA(0))

    If Rowx Is Nothing Then
      FncTANTO_Get = ""
    Else
      FncTANTO_Get = Mid(Rowx("NM"), 1, 20)
    End If

  End Function

  ''' <summary>
  ''' Replaces the grid template with a new 発注仕入 layout, which discards the previous columns, and
  ''' then hides label and text-box pairs 6, 7, 8, 11, 13, 14 and 15 of mudtlblArray and
  ''' mudttxtArray.
  ''' </summary>
  Private Sub subHatyu33_Name_Disp()
    Dim I As Integer
    Dim ii As Integer

    Dim objTmpl As Template_FrmSK_DENP_DISP発注仕入
    objTmpl = New Template_FrmSK_DENP_DISP発注仕入
    mrsDENP.Template = objTmpl

    '列幅設定
    subALL_Set(0)

    For ii = 1 To 15
      Select Case ii
        Case 6, 7, 8, 11, 13, 14, 15
          '２段目の予備(6-8)及び売上(11,13,14,15)項目Exclusive
          mudtlblArray(ii).Visible = False
          mudttxtArray(ii).Visible = False
      End Select
    Next

    '****ColHeaders****
    For I = 0 To 15
      mrsDENP.ColumnHeaders(0).Cells(I).Value = strEL_33(I)
    Next I

    '仕入以外は表示
    lblTenpo_Nm.Visible = True
    lblCond1_Nm.Visible = True
    lblTanto_Nm.Visible = True

  End Sub
End Class
