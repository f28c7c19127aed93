' Fills the read-only slip display of mFrmSK_DENP_DISP from two kinds of data: purchase slip rows
' from SITZM and SITZT, and TNATZ rows. The SQL builders assemble Oracle query text into the
' shared mstrSQL_Item, mstrSQL_From, mstrSQL_Where, mstrSQL_Order and mstrSQL fields, keyed by the
' gintIn* globals, and each call overwrites what the last one built. Apart from Fnc仕入明細取得, the
' builders do not run the query, so mdtbData must already hold the matching result before a
' display routine reads it. Display routines copy each DataRow into the tiered cells of the
' mrsDENP MultiRow grid, paint flagged rows orange and advance the progress bar on CntFP. Size and
' color names come from SNAME or from SYOHN depending on gintSizeNameType and gintColorNameType,
' and gintIni下代表示 decides whether the DKIN, DKEI and TDKEIN amounts are shown.
Option Explicit On

Imports FrmSK_DENP_DISP.clsTANTO
Imports FrmSK_DENP_DISP.clsSIIRE
Imports GrapeCity.Win.MultiRow
Imports common
Partial Public Class mFrmSK_DENP_DISP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the header fields of the first mdtbData_SITZT row into the form's text boxes and name
    ''' labels. The table must hold at least one row, and every column read here must be non-null
    ''' and convertible by CInt, or the sub throws. Store, supplier and staff codes are shown as
    ''' numbers, with names from fncTENPO_Get, FncSIIRE_Get and FncTANTO_Get beside them.
    ''' </summary>
    Private Sub subSITZM36_Display_Head()

        Dim drWk As DataRow

        drWk = mdtbData_SITZT.Rows(0)
        txtKUBN.Text = Fnc36KUBN_To_Name(CInt(drWk("KUBN")))
        txtTenpo.Text = Format(CInt(drWk("TENPO")), "###0")
        lblTenpo_Nm.Text = fncTENPO_Get(CInt(drWk("TENPO")))  '店舗
        txtCond1.Text = Format(CInt(drWk("SIIRE")), "#######0")
        lblCond1_Nm.Text = FncSIIRE_Get(CInt(drWk("SIIRE"))) '仕入先
        txtTANTO.Text = Format(CInt(drWk("TANTO")), "############0")
        lblTanto_Nm.Text = FncTANTO_Get(CInt(drWk("TANTO"))) '担当者
        txtBIKO.Text = CStr(drWk("MEMO"))
        ' txtCond2 is written only when ITAK is nonzero; when ITAK is zero the box keeps whatever
        ' text it already had.
        If CInt(drWk("ITAK")) <> 0 Then
            txtCond2.Text = " 委　託 "
        End If
        ' "###,###,##0" groups thousands and always keeps one digit, so 1234567 shows as
        ' "1,234,567" and 0 shows as "0".
        txtCond3.Text = Format(CInt(drWk("SORYO")), "###,###,##0")
        txtCond4.Text = Format(CInt(drWk("NEBIKI")), "###,###,##0")
        txtCond5.Text = Format(CInt(drWk("TKOSU")), "###,###,##0")
        ' TDKEIN is shown only when gintIni下代表示 is 1; for any other value txtCond6 is left
        ' unchanged.
        If gintIni下代表示 = 1 Then
            txtCond6.Text = Format(CInt(drWk("TDKEIN")), "###,###,##0")
        End If
        txtCond7.Text = Format(CInt(drWk("TUKEIN")), "###,###,##0")
        ' Each 0 takes one digit and the slashes are literal, so an eight-digit value is split
        ' 4/2/2. For example, 12345678 shows as "1234/56/78".
        txtSDate.Text = Format(CInt(drWk("S_DATE")), "0000/00/00")
        txtDDate.Text = Format(CInt(drWk("DDATE")), "0000/00/00")
        txtDenp.Text = Format(CInt(drWk("DENP")), "#######0")
    End Sub
    ''' <summary>
    ''' Maps a KUBN code to its display label. Only codes 1 to 4, 11 and 12 have labels; any other
    ''' value returns the single space strWK starts with, so the text box shows blank rather than
    ''' empty.
    ''' </summary>
    Private Function Fnc36KUBN_To_Name(ByVal intKubn As Integer) As String
        Dim strWK As String = " "

        Select Case intKubn
            Case 1
                strWK = "仕入"
            Case 2
                strWK = "仕入返品"
            Case 3
                strWK = "仕入値引"
            Case 4
                strWK = "仕入売変"
            Case 11
                strWK = "現金仕入"
            Case 12
                strWK = "現金返品"
        End Select
        Fnc36KUBN_To_Name = strWK
    End Function
    ''' <summary>
    ''' Builds and runs the detail query for the slip chosen by the gintIn* globals, limited to the
    ''' MGYO value given in intMGYO. Returns False only when FncSQL_DataTable_EXEC_MEISAI reports
    ''' failure. It returns True otherwise, including when no row matches. Overwrites the shared
    ''' mstrSQL* fields.
    ''' </summary>
    Private Function Fnc仕入明細取得(ByVal intMGYO As Integer) As Boolean
        Fnc仕入明細取得 = True

        'SQL文編集
        mstrSQL = ""

        mstrSQL_Item = " SELECT "
        mstrSQL_Item = mstrSQL_Item & "  NVL(A.JAN       ,0   ) AS JAN    "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.SIZENO    ,0   ) AS SIZENO "
        '---> V17.0 ADD
        If gintSizeNameType = 0 Then
            ' A SUB of 0 gives a blank name instead of the SNAME text. When no SNAME row matches,
            ' SUB is null, so DECODE falls through to NVL, which also yields a blank.
            mstrSQL_Item = mstrSQL_Item & " ,DECODE(C.SUB,0,' ',NVL(C.NM        ,' ' )) AS SIZENM "
        Else
            mstrSQL_Item = mstrSQL_Item & " ,NVL(I.SSIZE , ' ') AS SIZENM  "


        End If
        '<--- V17.0 ADD
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.COLONO    ,0   ) AS COLONO "
        '---> V17.0 ADD
        If gintColorNameType = 0 Then
            mstrSQL_Item = mstrSQL_Item & " ,DECODE(B.SUB,0,' ',NVL(B.NM        ,' ' )) AS COLONM "
        Else
            mstrSQL_Item = mstrSQL_Item & " ,NVL(H.COLOR, ' ') AS COLONM  "
        End If
        '<--- V17.0 ADD
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KOSU      ,0   ) AS KOSU  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DELDATE   ,0   ) AS DELDATE "

        mstrSQL_From = " FROM  SITZM A "
        '---> V17.0 ADD
        If gintColorNameType = 0 Then
            mstrSQL_From = mstrSQL_From & "     ,SNAME B "
        Else
            mstrSQL_From = mstrSQL_From & "     ,SYOHN H "


        End If
        If gintSizeNameType = 0 Then
            mstrSQL_From = mstrSQL_From & "     ,SNAME C "
        Else
            mstrSQL_From = mstrSQL_From & "     ,SYOHN I "

        End If
        '<--- V17.0 ADD

        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        mstrSQL_Where = mstrSQL_Where & "   AND A.BGYO = 0 "
        ' Both DELDATE 0 and 99999999 lines are read here.
        mstrSQL_Where = mstrSQL_Where & "   AND A.DELDATE IN( 0,99999999 ) "
        '---> V17.0 ADD
        If gintColorNameType = 0 Then
            ' The (+) markers are Oracle outer-join syntax, so a line with no matching name row is
            ' still returned, with the name blanked by NVL.
            mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA =  B.KAISYA(+) "
            ' Only SNAME rows with MAIN 8 supply color names, matched on COLONO; the size join
            ' below uses MAIN 6 matched on SIZENO.
            mstrSQL_Where = mstrSQL_Where & "   AND 8        =  B.MAIN(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND A.COLONO =  B.SUB(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = H.KAISYA(+) "
            ' With gintSyohnTenpoLock 0 the SYOHN row of the line's own store is used; otherwise
            ' the row stored under TENPO 0 is used. For example, with the lock set, a line from
            ' store 12 takes its color from the SYOHN row with TENPO 0.
            mstrSQL_Where = mstrSQL_Where & "   AND " & If(gintSyohnTenpoLock = 0, "A.TENPO", "0") & " = H.TENPO(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND A.JAN  = H.CD(+) "
        End If
        If gintSizeNameType = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA =  C.KAISYA(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND 6        =  C.MAIN(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND A.SIZENO =  C.SUB(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = I.KAISYA(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND " & If(gintSyohnTenpoLock = 0, "A.TENPO", "0") & " = I.TENPO(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND A.JAN  = I.CD(+) "

        End If
        '<--- V17.0 ADD

        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE = " & gintInSdate
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where = mstrSQL_Where & "   AND A.KUBN   = " & gintInKubn
        mstrSQL_Where = mstrSQL_Where & "   AND A.SIIRE  = " & gintInSiire
        mstrSQL_Where = mstrSQL_Where & "   AND A.SEQ    = " & gintInSEQ
        mstrSQL_Where = mstrSQL_Where & "   AND A.MGYO   = " & intMGYO

        ' Ordering by GYO keeps the lines in slip line order.
        mstrSQL_Order = " ORDER BY A.GYO "

        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order

        ' Only the failure branch changes the result; on success the True set at entry stands.
        If FncSQL_DataTable_EXEC_MEISAI(mstrSQL) = True Then
        Else
            'リターン編集
            Fnc仕入明細取得 = False
        End If
    End Function
    ''' <summary>
    ''' Assembles, but does not run, the query for every line of one purchase slip. It adds product,
    ''' BUMON, MAKER and SNAME names to each line, and its result columns are the ones
    ''' subSitzm36_Normal_Display reads from mdtbData.
    ''' </summary>
    Private Sub subSitzm36_Normal_Make_SQL()

        'SQL文編集
        mstrSQL = ""

        mstrSQL_Item = " SELECT "
        mstrSQL_Item = mstrSQL_Item & "  NVL(A.S_DATE    ,0   ) AS SDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KUBN      ,0   ) AS KUBN  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DENP      ,0   ) AS DENP  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DDATE     ,0   ) AS DDATE "

        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TANTO     ,0   ) AS TANTO "

        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.JAN       ,0   ) AS  JAN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(B.NM        ,' ' ) AS  JANNM "

        mstrSQL_Item = mstrSQL_Item & " ,NVL(D.NM        ,' ' ) AS  MAKERNM "

        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.HINBAN    ,' ' ) AS  HINBAN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(C.NM        ,' ' ) AS  BUMONNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(E.NM        ,' ' ) AS  KISETUNM "

        '---> V17.0 ADD
        If gintSizeNameType = 0 Then
            mstrSQL_Item = mstrSQL_Item & " ,DECODE(F.SUB,0,' ',NVL(F.NM        ,' ' )) AS  SIZENM "
        Else
            mstrSQL_Item = mstrSQL_Item & " ,NVL(I.SSIZE , ' ') AS SIZENM  "
        End If

        If gintColorNameType = 0 Then
            mstrSQL_Item = mstrSQL_Item & " ,DECODE(G.SUB,0,' ',NVL(G.NM        ,' ' )) AS  COLONM "
        Else
            mstrSQL_Item = mstrSQL_Item & " ,NVL(H.COLOR, ' ') AS COLONM  "
        End If
        '<--- V17.0 ADD

        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KOSU      ,0   ) AS  KOSU "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DKINN     ,0   ) AS  DKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.UKINN     ,0   ) AS  UKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DKEIN     ,0   ) AS  DKEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.UKEIN     ,0   ) AS  UKEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DELDATE   ,0   ) AS DELDATE "

        ' Comma joins are used; every join condition below carries (+), so SITZM lines are kept
        ' even when a lookup finds nothing.
        mstrSQL_From = " FROM  SITZM A , SYOHN B , BUMON C , MAKER D "
        mstrSQL_From = mstrSQL_From & "     ,SNAME E "
        If gintSizeNameType = 0 Then
            mstrSQL_From = mstrSQL_From & "     ,SNAME F "
        Else
            mstrSQL_From = mstrSQL_From & "     ,SYOHN I "
        End If
        If gintColorNameType = 0 Then
            mstrSQL_From = mstrSQL_From & "     ,SNAME G "
        Else
            mstrSQL_From = mstrSQL_From & "     ,SYOHN H "
        End If
        '<--- V17.0 ADD

        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya

        mstrSQL_Where = mstrSQL_Where & "  AND A.DELDATE IN( 0,99999999 ) "
        ' Unlike Fnc仕入明細取得, there is no MGYO filter here, so lines of every MGYO value are
        ' returned.
        mstrSQL_Where = mstrSQL_Where & "  AND A.KUBN    = " & gintInKubn
        mstrSQL_Where = mstrSQL_Where & "  AND A.BGYO    = 0 "

        '2011/02/28 SYOHNが0の場合はMAXの商品名をセットする フィリピンFIX前対応
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = B.KAISYA(+) "
        ' The product name row is chosen by store the same way as the size and color rows: the
        ' line's own TENPO when gintSyohnTenpoLock is 0, otherwise TENPO 0.
        If gintSyohnTenpoLock = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = B.TENPO(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   AND 0        = B.TENPO(+) "
        End If
        mstrSQL_Where = mstrSQL_Where & "   AND A.JAN    = B.CD(+) "
        '2011/02/28 SYOHNが0の場合はMAXの商品名をセットする フィリピンFIX前対応 END

        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.BUMON  = C.CD(+) "

        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = D.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.MAKER  = D.CD(+) "

        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = E.KAISYA(+) "
        ' SNAME rows with MAIN 3, matched on KISETU, supply KISETUNM.
        mstrSQL_Where = mstrSQL_Where & "   AND 3        = E.MAIN(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KISETU = E.SUB(+) "

        '---> V17.0 ADD
        If gintSizeNameType = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = F.KAISYA(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND 6        = F.MAIN(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND A.SIZENO = F.SUB(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = I.KAISYA(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND " & If(gintSyohnTenpoLock = 0, "A.TENPO", "0") & " = I.TENPO(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND A.JAN  = I.CD(+) "
        End If

        If gintColorNameType = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = G.KAISYA(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND 8        = G.MAIN(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND A.COLONO = G.SUB(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = H.KAISYA(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND " & If(gintSyohnTenpoLock = 0, "A.TENPO", "0") & " = H.TENPO(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND A.JAN  = H.CD(+) "
        End If
        '<--- V17.0 ADD

        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE = " & gintInSdate
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where = mstrSQL_Where & "   AND A.SIIRE  = " & gintInSiire
        mstrSQL_Where = mstrSQL_Where & "   AND A.SEQ    = " & gintInSEQ

        mstrSQL_Order = " ORDER BY A.GYO "

        ' Only the text is built; the caller must run mstrSQL and load mdtbData before calling
        ' subSitzm36_Normal_Display.
        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order

    End Sub
    ''' <summary>
    ''' Fills mrsDENP with one grid row per mdtbData row. Each DataRow is spread over cells U1 to U7
    ''' and D1 to D7, and the progress bar on CntFP advances once per row.
    ''' </summary>
    Private Sub subSitzm36_Normal_Display()
        Dim intRow As Integer
        Dim intY As Integer
        Dim intL As Integer
        Dim drWk As DataRow

        ' With an empty table intY is -1, so the loop is skipped, the grid gets zero rows and the
        ' progress maximum is set to -1.
        intY = mdtbData.Rows.Count - 1
        CntFP.mcntFPstrMsg = ""
        CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseDataDispOnly)
        CntFP.mcntFPintPbar(0) = intY
        CntFP.mcntFPintPbar(1) = 0
        lblErrAll.Visible = True
        lblErr.Visible = False
        lblErrAll.Text = "エラー明細"

        ' The grid stays hidden while rows are filled and is shown again, with focus, after the
        ' loop.
        mrsDENP.Visible = False


        ' RowCount is set before the loop so that every index used by mrsDENP(intRow, ...) exists.
        mrsDENP.RowCount = mdtbData.Rows.Count
        For intRow = 0 To intY
            CntFP.mcntFPintPbar(1) = intRow
            CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseProgress)
            drWk = mdtbData.Rows(intRow)
            ' Lines with DELDATE 99999999 get cells 0 to 14 painted orange with a horizontal
            ' gradient, so the grid row template must have at least 15 cells.
            If CInt(drWk("DELDATE")) = 99999999 Then
                For intL = 0 To 14
                    mrsDENP.Rows(intRow).Cells(intL).Style.GradientStyle = GradientStyle.Horizontal
                    mrsDENP.Rows(intRow).Cells(intL).Style.BackColor = Color.Orange
                Next
            End If
            ' '' '----- 1段目
            mrsDENP(intRow, "U1").Value = Format(CLng(drWk("JAN")), "#############0")
            mrsDENP(intRow, "D1").Value = CStr(drWk("JANNM"))

            ' '' ''----- 2段目
            mrsDENP(intRow, "U2").Value = CStr(drWk("MAKERNM"))
            mrsDENP(intRow, "D2").Value = CStr(drWk("HINBAN"))

            ' '' ''----- 3段目
            mrsDENP(intRow, "U3").Value = CStr(drWk("BUMONNM"))
            ' D3 is set blank here, whereas subTnatz39_Display puts the TNAERR label in it.
            mrsDENP(intRow, "D3").Value = ""

            ' '' ''----- 4段目
            mrsDENP(intRow, "U4").Value = CStr(drWk("SIZENM"))
            mrsDENP(intRow, "D4").Value = CStr(drWk("COLONM"))

            ' '' ''----- 5段目
            mrsDENP(intRow, "D5").Value = CStr(drWk("KISETUNM"))
            mrsDENP(intRow, "U5").Value = Format(CInt(drWk("KOSU")), "####,##0")


            ' '' ''----- 6段目
            mrsDENP(intRow, "U6").Value = Format(CInt(drWk("UKIN")), "####,##0")
            ' '' ''----- 7段目
            mrsDENP(intRow, "U7").Value = Format(CInt(drWk("UKEI")), "####,###,##0")
            ' DKIN and DKEI are written only when gintIni下代表示 is 1; otherwise D6 and D7 are not
            ' touched.
            If gintIni下代表示 = 1 Then
                mrsDENP(intRow, "D6").Value = Format(CInt(drWk("DKIN")), "####,##0")
                mrsDENP(intRow, "D7").Value = Format(CInt(drWk("DKEI")), "####,###,##0")
            End If

        Next


        mrsDENP.Visible = True
        mrsDENP.Focus()
        ' Sets the bar maximum back to 0 and redraws the progress panel once all rows are in.
        CntFP.mcntFPintPbar(0) = 0
        CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseProgress)

    End Sub
    ''' <summary>
    ''' Assembles, but does not run, the query for the TNATZ lines of one slip. It uses the same
    ''' name joins as subSitzm36_Normal_Make_SQL, but it filters on SDATE rather than S_DATE, has no
    ''' SIIRE condition and also returns HTNO, TANA, SKUBN and TNAERR.
    ''' </summary>
    Private Sub subTnatz39_Make_SQL()

        'SQL文編集
        mstrSQL = ""

        mstrSQL_Item = " SELECT "
        mstrSQL_Item = mstrSQL_Item & "  NVL(A.SDATE     ,0   ) AS SDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KUBN      ,0   ) AS KUBN  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DENP      ,0   ) AS DENP  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TANTO     ,0   ) AS TANTO "

        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.HTNO      ,0   ) AS HTNO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TANA      ,0   ) AS TANA "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.SKUBN     ,0   ) AS SKUBN "

        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.JAN       ,0   ) AS  JAN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(B.NM        ,' ' ) AS  JANNM "

        mstrSQL_Item = mstrSQL_Item & " ,NVL(D.NM        ,' ' ) AS  MAKERNM "

        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.HINBAN    ,' ' ) AS  HINBAN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(C.NM        ,' ' ) AS  BUMONNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(E.NM        ,' ' ) AS  KISETUNM "
        '---> V17.0 ADD
        If gintSizeNameType = 0 Then
            mstrSQL_Item = mstrSQL_Item & " ,DECODE(F.SUB,0,' ',NVL(F.NM        ,' ' )) AS  SIZENM "
        Else
            mstrSQL_Item = mstrSQL_Item & " ,NVL(I.SSIZE , ' ') AS SIZENM  "
        End If

        If gintColorNameType = 0 Then
            mstrSQL_Item = mstrSQL_Item & " ,DECODE(G.SUB,0,' ',NVL(G.NM        ,' ' )) AS  COLONM "
        Else
            mstrSQL_Item = mstrSQL_Item & " ,NVL(H.COLOR, ' ') AS COLONM  "
        End If
        '<--- V17.0 ADD

        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KOSU      ,0   ) AS  KOSU "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DKIN      ,0   ) AS  DKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.UKIN      ,0   ) AS  UKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DKEI      ,0   ) AS  DKEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.UKEI      ,0   ) AS  UKEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TNAERR    ,0   ) AS  TNAERR "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TNAERR    ,0   ) AS TNAERR "

        mstrSQL_From = " FROM  TNATZ A , SYOHN B , BUMON C , MAKER D "
        mstrSQL_From = mstrSQL_From & "     ,SNAME E "
        '---> V17.0 ADD
        If gintSizeNameType = 0 Then
            mstrSQL_From = mstrSQL_From & "     ,SNAME F "
        Else
            mstrSQL_From = mstrSQL_From & "     ,SYOHN I "

        End If
        If gintColorNameType = 0 Then
            mstrSQL_From = mstrSQL_From & "     ,SNAME G "
        Else
            mstrSQL_From = mstrSQL_From & "     ,SYOHN H "

        End If
        '<--- V17.0 ADD

        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya

        ' Only DELDATE 0 lines are read, so no line here carries 99999999; the display highlights
        ' by TNAERR instead.
        mstrSQL_Where = mstrSQL_Where & "  AND A.DELDATE = 0 "
        ' Together with the KUBN = gintInKubn condition below, this fixed KUBN = 1 means rows come
        ' back only when gintInKubn is 1.
        mstrSQL_Where = mstrSQL_Where & "  AND A.KUBN    = 1 "
        mstrSQL_Where = mstrSQL_Where & "  AND A.BGYO    = 0 "

        '2011/02/28 SYOHNが0の場合はMAXの商品名をセットする フィリピンFIX前対応
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = B.KAISYA(+) "
        ' The product name row is chosen by the line's own store when gintSyohnTenpoLock is 0, and
        ' by TENPO 0 otherwise.
        If gintSyohnTenpoLock = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = B.TENPO(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   AND 0        = B.TENPO(+) "
        End If
        mstrSQL_Where = mstrSQL_Where & "   AND A.JAN    = B.CD(+) "
        '2011/02/28 SYOHNが0の場合はMAXの商品名をセットする フィリピンFIX前対応 END

        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.BUMON  = C.CD(+) "

        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = D.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.MAKER  = D.CD(+) "

        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = E.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND 3        = E.MAIN(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KISETU = E.SUB(+) "

        '---> V17.0 ADD
        If gintSizeNameType = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = F.KAISYA(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND 6        = F.MAIN(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND A.SIZENO = F.SUB(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = I.KAISYA(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND " & If(gintSyohnTenpoLock = 0, "A.TENPO", "0") & " = I.TENPO(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND A.JAN  = I.CD(+) "

        End If

        If gintColorNameType = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = G.KAISYA(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND 8        = G.MAIN(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND A.COLONO = G.SUB(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = H.KAISYA(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND " & If(gintSyohnTenpoLock = 0, "A.TENPO", "0") & " = H.TENPO(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND A.JAN  = H.CD(+) "
        End If
        '<--- V17.0 ADD

        mstrSQL_Where = mstrSQL_Where & "   AND A.SDATE  = " & gintInSdate
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where = mstrSQL_Where & "   AND A.KUBN   = " & gintInKubn
        mstrSQL_Where = mstrSQL_Where & "   AND A.SEQ    = " & gintInSEQ

        mstrSQL_Order = " ORDER BY A.GYO "

        ' Only the text is built; mdtbData must hold its result before subTnatz39_Display runs.
        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order

    End Sub
    ''' <summary>
    ''' Follows the same fill flow as subSitzm36_Normal_Display for TNATZ lines, and also sets the
    ''' form header from the first row. Rows are highlighted by TNAERR rather than DELDATE, and D3
    ''' carries a TNAERR label.
    ''' </summary>
    Private Sub subTnatz39_Display()
        Dim intRow As Integer
        Dim intY As Integer
        Dim intL As Integer
        Dim drWk As DataRow

        ' An empty table gives intY = -1, so no grid rows are made and the header is not set.
        intY = mdtbData.Rows.Count - 1
        CntFP.mcntFPstrMsg = ""
        CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseDataDispOnly)
        CntFP.mcntFPintPbar(0) = intY
        CntFP.mcntFPintPbar(1) = 0
        lblErrAll.Visible = True
        lblErr.Visible = False
        lblErrAll.Text = "エラー明細"

        mrsDENP.Visible = False

        mrsDENP.RowCount = mdtbData.Rows.Count
        For intRow = 0 To intY
            CntFP.mcntFPintPbar(1) = intRow
            CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseProgress)
            drWk = mdtbData.Rows(intRow)

            'ヘッダーレイアウトのフィックス
            If intRow = 0 Then
                ' The header is filled once, from the first DataRow only; later rows are assumed
                ' to share the same header values.
                subTnatz39_Display_Head(drWk)  'メモリー内のデータからヘッダーセット()
            End If

            ' Only a positive TNAERR paints cells 0 to 14 orange; zero or negative values leave
            ' the row unstyled.
            If CInt(drWk("TNAERR")) > 0 Then

                For intL = 0 To 14
                    mrsDENP.Rows(intRow).Cells(intL).Style.GradientStyle = GradientStyle.Horizontal
                    mrsDENP.Rows(intRow).Cells(intL).Style.BackColor = Color.Orange
                Next
            End If
            ' '' '----- 1段目
            mrsDENP(intRow, "U1").Value = Format(CLng(drWk("JAN")), "#############0")
            mrsDENP(intRow, "D1").Value = CStr(drWk("JANNM"))

            ' '' ''----- 2段目
            mrsDENP(intRow, "U2").Value = CStr(drWk("MAKERNM"))
            mrsDENP(intRow, "D2").Value = CStr(drWk("HINBAN"))

            ' '' ''----- 3段目
            mrsDENP(intRow, "U3").Value = CStr(drWk("BUMONNM"))
            ' D3 gets the text that Fnc39TNAERR_To_Name returns for the row's TNAERR code.
            mrsDENP(intRow, "D3").Value = Fnc39TNAERR_To_Name(CInt(drWk("TNAERR")))

            ' '' ''----- 4段目
            mrsDENP(intRow, "U4").Value = CStr(drWk("SIZENM"))
            mrsDENP(intRow, "D4").Value = CStr(drWk("COLONM"))

            ' '' ''----- 5段目
            mrsDENP(intRow, "U5").Value = CStr(drWk("KISETUNM"))
            ' The cell placement differs from subSitzm36_Normal_Display: KISETUNM goes in U5 and
            ' KOSU in D5, while UKIN and UKEI go in D6 and D7.
            mrsDENP(intRow, "D5").Value = Format(CInt(drWk("KOSU")), "####,##0")

            ' '' ''----- 6段目
            mrsDENP(intRow, "D6").Value = Format(CInt(drWk("UKIN")), "####,##0")
            ' '' ''----- 7段目
            mrsDENP(intRow, "D7").Value = Format(CInt(drWk("UKEI")), "####,###,##0")
            ' DKIN and DKEI go in U6 and U7, written only when gintIni下代表示 is 1.
            If gintIni下代表示 = 1 Then
                mrsDENP(intRow, "U6").Value = Format(CInt(drWk("DKIN")), "####,##0")
                mrsDENP(intRow, "U7").Value = Format(CInt(drWk("DKEI")), "####,###,##0")
            End If

        Next


        mrsDENP.Visible = True
        mrsDENP.Focus()
        ' Resets the bar maximum to 0 and redraws the progress panel after all rows and the header
        ' are set.
        CntFP.mcntFPintPbar(0) = 0
        CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseProgress)

    End Sub
End Class
