' Builds Oracle SELECT statements over the HACYU table and paints their results into the MultiRow
' grid mrsDENP and the header controls of this form, for one slip chosen by the gintIn* globals
' (company, S_DATE, store, KUBN, supplier, DENP). Two flows exist: subHacyu33_Make_SQL groups
' lines by MGYO and pairs with subHacyu33_Display, while subHacyu33_Normal_Make_SQL returns one
' row per line and pairs with subHacyu33_Normal_Display. The builders only leave text in the
' shared form fields mstrSQL and mstrSQL_Item/From/Where/Group/Order, each overwriting what the
' last left there. Each display method reads mdtbData and expects the columns of its own builder,
' since DELDATEA, SIDATE and MGYO-level aggregates exist only in the grouped query. Fnc発注明細取得
' fetches the individual lines behind one MGYO.
Option Strict Off
Option Explicit On

Imports GrapeCity.Win.MultiRow
Imports common

Partial Public Class mFrmSK_DENP_DISP
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds the grouped query: one result row per MGYO within the selected slip, with the key
    ''' columns taken as-is and the remaining columns folded by MAX, SUM or MIN.
    ''' </summary>
    Private Sub subHacyu33_Make_SQL()

        mstrSQL = ""

        mstrSQL_Item = " SELECT "
        mstrSQL_Item = mstrSQL_Item & "  NVL(A.S_DATE    ,0   ) AS SDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KUBN      ,0   ) AS KUBN  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.SIIRE     ,0   ) AS SIIRE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DENP      ,0   ) AS DENP  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.MGYO      ,0   ) AS MGYO  "
        mstrSQL_Item = mstrSQL_Item & " ,MAX(NVL(A.ITAK      ,0   )) AS ITAK "
        mstrSQL_Item = mstrSQL_Item & " ,MAX(NVL(A.TANTO     ,0   )) AS TANTO "
        mstrSQL_Item = mstrSQL_Item & " ,MAX(NVL(A.MEMO1     ,' ' )) AS MEMO1 "
        mstrSQL_Item = mstrSQL_Item & " ,MAX(NVL(A.MEMO2     ,' ' )) AS MEMO2 "
        mstrSQL_Item = mstrSQL_Item & " ,MAX(NVL(A.HINBAN    ,' ' )) AS HINBAN "
        mstrSQL_Item = mstrSQL_Item & " ,MAX(NVL(A.MAKER     ,0   )) AS MAKER "
        mstrSQL_Item = mstrSQL_Item & " ,MAX(NVL(A.BUMON     ,0   )) AS BUMON "
        mstrSQL_Item = mstrSQL_Item & " ,MAX(NVL(A.NDATE1    ,0   )) AS NDATE1 "
        mstrSQL_Item = mstrSQL_Item & " ,MAX(NVL(A.NDATE     ,0   )) AS NDATE  "
        mstrSQL_Item = mstrSQL_Item & " ,MAX(NVL(A.UKIN      ,0   )) AS UKIN "
        mstrSQL_Item = mstrSQL_Item & " ,MAX(NVL(A.GENKA     ,0   )) AS GENKA "
        mstrSQL_Item = mstrSQL_Item & " ,MAX(NVL(A.PRES      ,0   )) AS PRES "
        mstrSQL_Item = mstrSQL_Item & " ,MAX(NVL(A.DKIN      ,0   )) AS  DKIN "
        ' KOSU and SIKOSU are summed so a MGYO row shows the total quantity of all its lines,
        ' while descriptive fields use MAX, which picks one value when lines agree and the largest
        ' when they differ.
        mstrSQL_Item = mstrSQL_Item & " ,SUM(NVL(A.KOSU      ,0   )) AS  KOSU "

        mstrSQL_Item = mstrSQL_Item & " ,MAX(NVL(A.SIDATE    ,0   )) AS  SIDATE "
        mstrSQL_Item = mstrSQL_Item & " ,SUM(NVL(A.SIKOSU    ,0   )) AS  SIKOSU "

        ' Because the WHERE clause admits only DELDATE 0 or 99999999, MIN and MAX together tell
        ' the mix: lines (0, 99999999) give DELDATE 0 and DELDATEA 99999999, while (99999999,
        ' 99999999) give 99999999 for both. subHacyu33_Display colours rows from exactly this
        ' pair.
        mstrSQL_Item = mstrSQL_Item & " ,MIN(NVL(A.DELDATE   ,0   )) AS  DELDATE "
        mstrSQL_Item = mstrSQL_Item & " ,MAX(NVL(A.DELDATE   ,0   )) AS  DELDATEA "

        mstrSQL_From = " FROM  HACYU A  "

        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        ' Rows with any other DELDATE value are excluded, so only the values 0 and 99999999 reach
        ' the display logic.
        mstrSQL_Where = mstrSQL_Where & "  AND A.DELDATE IN( 0,99999999 ) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE = " & gintInSdate
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where = mstrSQL_Where & "   AND A.KUBN   = " & gintInKubn
        mstrSQL_Where = mstrSQL_Where & "   AND A.SIIRE  = " & gintInSiire
        mstrSQL_Where = mstrSQL_Where & "   AND A.DENP   = " & gintInDenp

        ' The grouping keys match the slip filters plus MGYO, so each result row is one MGYO of
        ' the one slip, and ORDER BY MGYO keeps the grid in that sequence.
        mstrSQL_Group = " GROUP BY A.S_DATE,A.TENPO,A.KUBN,A.SIIRE,A.DENP,A.MGYO "

        mstrSQL_Order = " ORDER BY A.MGYO "

        ' No GROUP clause is used by the other builders; this one joins all five parts in SELECT,
        ' FROM, WHERE, GROUP BY, ORDER BY order.
        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Group & mstrSQL_Order

    End Sub
    ''' <summary>
    ''' Fills the grid from the grouped rows in mdtbData, one grid row per MGYO, resolving product
    ''' and department names per row through gobjHINBAN and gobjBumon.
    ''' </summary>
    Private Sub subHacyu33_Display()

        Dim dtbRow As DataRow
        Dim IntColor As Integer
        Dim IntRow As Integer
        Dim strHINBAN_NM As String
        Dim strBUMONNM As String


        Dim IntMaxRow As Integer
        ' With no data rows IntMaxRow becomes -1, the loop body never runs, the header is left
        ' untouched and the grid is shown with zero rows.
        IntMaxRow = mdtbData.Rows.Count - 1
        With CntFP
            .mcntFPstrMsg = ""
            .cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseDataDispOnly)
            .mcntFPintPbar(0) = IntMaxRow
            .mcntFPintPbar(1) = 0
        End With
        Me.mrsDENP.Visible = False
        ' The grid row count is set before the loop so every mrsDENP(IntRow, ...) index written
        ' below already exists.
        mrsDENP.RowCount = mdtbData.Rows.Count

        lblErrAll.Visible = True
        lblErr.Visible = True
        lblErrAll.Text = "エラー明細全部"
        lblErr.Text = "エラー明細一部"

        For IntRow = 0 To IntMaxRow

            dtbRow = mdtbData.Rows(IntRow)

            '最上行時
            If IntRow = 0 Then
                Call subHacyu33_Display_Head(dtbRow)
            End If
            ' DELDATE here is the MIN, so it equals 99999999 only when every line of the MGYO has
            ' 99999999; cells 0 to 15 are then shaded orange.
            If CInt(dtbRow.Item("DELDATE")) = 99999999 Then
                For IntColor = 0 To 15
                    mrsDENP.Rows(IntRow).Cells(IntColor).Style.GradientStyle = GradientStyle.Vertical
                    mrsDENP.Rows(IntRow).Cells(IntColor).Style.BackColor = System.Drawing.Color.Orange
                Next
            ElseIf CInt(dtbRow.Item("DELDATEA")) = 99999999 Then
                For IntColor = 0 To 15
                    mrsDENP.Rows(IntRow).Cells(IntColor).Style.GradientStyle = GradientStyle.Vertical
                    mrsDENP.Rows(IntRow).Cells(IntColor).Style.BackColor = System.Drawing.Color.Moccasin
                Next
            End If

            ' strHINBAN_NM is reset on every row so a failed lookup leaves the name blank instead
            ' of repeating the previous row's name.
            With gobjHINBAN
                strHINBAN_NM = ""
                .mintKAISYA = gintInKaisya
                .mintMAKER = CInt(dtbRow.Item("MAKER"))
                .mstrHINBAN = CStr(dtbRow.Item("HINBAN"))
                If .Fnc品番_Check = True Then
                    strHINBAN_NM = .mstrHINBAN_NM
                End If
            End With
            With gobjBumon
                ' The department cell always carries the code, with the name appended only when
                ' the lookup succeeds: code 12 gives "12:" alone or "12:" followed by the name.
                strBUMONNM = Format(CInt(dtbRow.Item("BUMON")), "#0") & ":"
                .mintKaisya = gintInKaisya
                .mintCd = CInt(dtbRow.Item("BUMON"))
                If .fncBumon_Check() = True Then
                    strBUMONNM = strBUMONNM & .mstrBumon_Name
                End If
            End With
            Dim decSOUKEI As Decimal
            Dim decSOUKEI_UKIN As Decimal
            ' Totals are unit amounts times the summed KOSU: DKIN 1200 with KOSU 3 gives 3600,
            ' shown as "3,600" in D6.
            decSOUKEI = CInt(dtbRow.Item("DKIN")) * CInt(dtbRow.Item("KOSU"))
            decSOUKEI_UKIN = CInt(dtbRow.Item("UKIN")) * CInt(dtbRow.Item("KOSU"))

            With dtbRow
                Me.mrsDENP(IntRow, "U1").Value = CStr(.Item("HINBAN"))
                Me.mrsDENP(IntRow, "U2").Value = strBUMONNM
                ' The eight-digit integer date is split by the mask, so 12345678 displays as
                ' "1234/56/78".
                Me.mrsDENP(IntRow, "U3").Value = Format(CInt(.Item("NDATE1")), "0000/00/00")
                Me.mrsDENP(IntRow, "U4").Value = Format(CInt(.Item("UKIN")), "#,##0")
                Me.mrsDENP(IntRow, "U6").Value = Format(decSOUKEI_UKIN, "#,##0")
                Me.mrsDENP(IntRow, "U7").Value = Format(CInt(.Item("KOSU")), "#,##0")

                ' A zero SIDATE or SIKOSU leaves its cell empty rather than showing "0000/00/00"
                ' or "0".
                If CInt(.Item("SIDATE")) <> 0 Then
                    Me.mrsDENP(IntRow, "U8").Value = Format(CInt(.Item("SIDATE")), "0000/00/00")
                End If

                Me.mrsDENP(IntRow, "D1").Value = strHINBAN_NM
                Me.mrsDENP(IntRow, "D3").Value = Format(CInt(.Item("NDATE")), "0000/00/00")
                Me.mrsDENP(IntRow, "D7").Value = "発注明細"

                If CInt(.Item("SIKOSU")) <> 0 Then
                    Me.mrsDENP(IntRow, "D8").Value = Format(CInt(.Item("SIKOSU")), "####,##0")
                End If

                ' GENKA, PRES and the DKIN-based total are written only when gintIni下代表示 is 1;
                ' otherwise D4 to D6 keep whatever they held.
                If gintIni下代表示 = 1 Then
                    Me.mrsDENP(IntRow, "D4").Value = Format(CInt(.Item("GENKA")), "#,##0")
                    Me.mrsDENP(IntRow, "D5").Value = Format(CInt(.Item("PRES")), "#,##0")
                    Me.mrsDENP(IntRow, "D6").Value = Format(decSOUKEI, "#,##0")

                End If
            End With
        Next
        ' The grid stays hidden while rows are filled and styled and is shown and focused only
        ' after the last row; the progress panel is then reset.
        Me.mrsDENP.Visible = True
        Me.mrsDENP.Focus()
        CntFP.mcntFPintPbar(0) = 0
        CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseProgress)

    End Sub
    ''' <summary>
    ''' Copies slip-level fields from one result row into the header controls; both display methods
    ''' call it with their first row, so both queries must supply SDATE, TENPO, KUBN, SIIRE, DENP,
    ''' TANTO, MEMO1 and MEMO2.
    ''' </summary>
    Private Sub subHacyu33_Display_Head(ByVal Row As DataRow)

        Me.txtKUBN.Text = Fnc33KUBN_To_Name(CInt(Row("KUBN")))
        Me.txtTenpo.Text = Format(CInt(Row.Item("TENPO")), "###0")
        Me.lblTenpo_Nm.Text = fncTENPO_Get(CInt(Row.Item("TENPO")))
        Me.txtCond1.Text = Format(CInt(Row.Item("SIIRE")), "#######0")
        Me.lblCond1_Nm.Text = FncSIIRE_Get(CInt(Row.Item("SIIRE")))
        Me.txtTANTO.Text = Format(CInt(Row.Item("TANTO")), "############0")
        Me.lblTanto_Nm.Text = FncTANTO_Get(CInt(Row.Item("TANTO")))
        Me.txtBIKO.Text = CStr(Row.Item("MEMO1"))
        Me.txtBiko2.Text = CStr(Row.Item("MEMO2"))

        Me.txtSDate.Text = Format(CInt(Row.Item("SDATE")), "0000/00/00")
        Me.txtDenp.Text = Format(CInt(Row.Item("DENP")), "#######0")
    End Sub
    ''' <summary>
    ''' Maps KUBN 1 and 2 to their captions; any other value, including 0, yields a single space.
    ''' </summary>
    Private Function Fnc33KUBN_To_Name(ByVal intKubn As Integer) As String
        Fnc33KUBN_To_Name = " "
        Select Case intKubn
            Case 1
                Fnc33KUBN_To_Name = "発注（単品）"
            Case 2
                Fnc33KUBN_To_Name = "返品（単品）"
        End Select
    End Function
    ''' <summary>
    ''' Queries the individual lines of one MGYO of the selected slip in GYO order, with size and
    ''' colour names, and returns False only when FncSQL_DataTable_EXEC_MEISAI reports failure.
    ''' </summary>
    Private Function Fnc発注明細取得(ByVal intMGYO As Integer) As Boolean

        Fnc発注明細取得 = True
        mstrSQL = ""

        mstrSQL_Item = " SELECT "
        mstrSQL_Item = mstrSQL_Item & "  NVL(A.JAN       ,0   ) AS JAN    "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.SIZENO    ,0   ) AS SIZENO "
        ' gintSizeNameType picks the size-name source: 0 reads SNAME rows, anything else reads
        ' SSIZE from the SYOHN row for the same JAN; the FROM and WHERE branches below must follow
        ' the same choice.
        If gintSizeNameType = 0 Then
            ' DECODE yields a blank for SUB 0; when the outer join finds no SNAME row SUB is null,
            ' which fails the 0 match, and NVL then also yields a blank.
            mstrSQL_Item = mstrSQL_Item & " ,DECODE(B.SUB,0,' ',NVL(B.NM        ,' ' )) AS SIZENM "
        Else
            mstrSQL_Item = mstrSQL_Item & " ,NVL(I.SSIZE , ' ') AS SIZENM  "
        End If

        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.COLONO    ,0   ) AS COLONO "
        If gintColorNameType = 0 Then
            mstrSQL_Item = mstrSQL_Item & " ,DECODE(C.SUB,0,' ',NVL(C.NM        ,' ' )) AS COLONM "
        Else
            mstrSQL_Item = mstrSQL_Item & " ,NVL(H.COLOR, ' ') AS COLONM  "
        End If

        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KOSU      ,0   ) AS KOSU  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.SIKOSU    ,0   ) AS SIKOSU "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.SIENDDATE ,0   ) AS SIENDDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DELDATE   ,0   ) AS DELDATE "

        mstrSQL_From = " FROM  HACYU A "
        If gintSizeNameType = 0 Then
            mstrSQL_From = mstrSQL_From & "     ,SNAME B "
        Else
            mstrSQL_From = mstrSQL_From & "     ,SYOHN I "
        End If
        If gintColorNameType = 0 Then
            mstrSQL_From = mstrSQL_From & "     ,SNAME C "
        Else
            mstrSQL_From = mstrSQL_From & "     ,SYOHN H "
        End If

        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        mstrSQL_Where = mstrSQL_Where & "   AND A.DELDATE IN ( 0,99999999 ) "
        If gintSizeNameType = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA =  B.KAISYA(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND 6        =  B.MAIN(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND A.SIZENO =  B.SUB(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = I.KAISYA(+) "
            ' With gintSyohnTenpoLock 0 the product is matched in the slip's own store, otherwise
            ' in the store-0 rows of SYOHN.
            mstrSQL_Where = mstrSQL_Where & "   AND " & If(gintSyohnTenpoLock = 0, "A.TENPO", "0") & " = I.TENPO(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND A.JAN  = I.CD(+) "
        End If
        If gintColorNameType = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA =  C.KAISYA(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND 8        =  C.MAIN(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND A.COLONO =  C.SUB(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = H.KAISYA(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND " & If(gintSyohnTenpoLock = 0, "A.TENPO", "0") & " = H.TENPO(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND A.JAN  = H.CD(+) "
        End If

        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE = " & gintInSdate
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where = mstrSQL_Where & "   AND A.KUBN   = " & gintInKubn
        mstrSQL_Where = mstrSQL_Where & "   AND A.SIIRE  = " & gintInSiire
        mstrSQL_Where = mstrSQL_Where & "   AND A.DENP   = " & gintInDenp
        ' Unlike the grouped query, this one also filters by the requested MGYO, so it returns
        ' only the lines folded into that one grid row.
        mstrSQL_Where = mstrSQL_Where & "   AND A.MGYO   = " & intMGYO

        mstrSQL_Order = " ORDER BY A.GYO "

        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order

        ' Only the failure path changes the result; on success the True set at the start stands.
        If FncSQL_DataTable_EXEC_MEISAI(mstrSQL) = True Then
        Else
            Fnc発注明細取得 = False
        End If

    End Function
    ''' <summary>
    ''' Builds the ungrouped query: one row per line of the slip in GYO order, with product, maker,
    ''' department, season, size and colour names joined from master tables.
    ''' </summary>
    Private Sub subHacyu33_Normal_Make_SQL()

        mstrSQL = ""

        mstrSQL_Item = " SELECT "
        mstrSQL_Item = mstrSQL_Item & "  NVL(A.S_DATE    ,0   ) AS SDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KUBN      ,0   ) AS KUBN  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DENP      ,0   ) AS DENP  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TANTO     ,0   ) AS TANTO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.SIIRE     ,0   ) AS SIIRE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.JAN       ,0   ) AS  JAN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(B.NM        ,' ' ) AS  JANNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(D.NM        ,' ' ) AS  MAKERNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.HINBAN    ,' ' ) AS  HINBAN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(C.NM        ,' ' ) AS  BUMONNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(E.NM        ,' ' ) AS  KISETUNM "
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

        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KOSU     ,0   ) AS  KOSU "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DKIN     ,0   ) AS  DKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.UKIN     ,0   ) AS  UKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.MEMO1     ,' ' ) AS  MEMO1 "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.MEMO2     ,' ' ) AS  MEMO2 "
        ' Line totals are computed in SQL, so KOSU 3 with UKIN 1000 gives UKEI 3000, and
        ' Normal_Display only formats these values.
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DKIN, 0) * NVL(A.KOSU ,0) AS DKEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.UKIN, 0) * NVL(A.KOSU ,0) AS UKEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DELDATE   ,0   ) AS DELDATE "
        ' Every master table is joined with the Oracle (+) outer-join marker in the WHERE clause,
        ' so a slip line with no matching master row is still returned with blank names.
        mstrSQL_From = " FROM  HACYU A , SYOHN B , BUMON C , MAKER D "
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

        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        mstrSQL_Where = mstrSQL_Where & "  AND A.DELDATE IN( 0,99999999 ) "
        mstrSQL_Where = mstrSQL_Where & "  AND A.KUBN    = " & gintInKubn
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = B.KAISYA(+) "
        ' The same store-lock switch as in Fnc発注明細取得 applies to the product-name join.
        If gintSyohnTenpoLock = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = B.TENPO(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   AND 0        = B.TENPO(+) "
        End If
        mstrSQL_Where = mstrSQL_Where & "   AND A.JAN    = B.CD(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.BUMON  = C.CD(+) "
        '--- 2013/05/25 add ---
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = D.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.MAKER  = D.CD(+) "

        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = E.KAISYA(+) "
        ' The E, F and G aliases all read SNAME, told apart only by the constant matched against
        ' MAIN in each join.
        mstrSQL_Where = mstrSQL_Where & "   AND 3        = E.MAIN(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KISETU = E.SUB(+) "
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

        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE = " & gintInSdate
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where = mstrSQL_Where & "   AND A.SIIRE  = " & gintInSiire
        mstrSQL_Where = mstrSQL_Where & "   AND A.DENP    = " & gintInDenp

        mstrSQL_Order = " ORDER BY A.GYO "

        mstrSQL = mstrSQL_Item & mstrSQL_From & mstrSQL_Where & mstrSQL_Order

    End Sub
    ''' <summary>
    ''' Fills the grid from the ungrouped rows in mdtbData, one grid row per line, using names
    ''' already resolved by the query instead of per-row lookups.
    ''' </summary>
    Private Sub subHacyu33_Normal_Display()

        Dim IntColor As Integer
        Dim IntRow As Integer
        Dim dtbRow As DataRow

        Dim IntMaxRow As Integer
        IntMaxRow = mdtbData.Rows.Count - 1
        With CntFP
            .mcntFPstrMsg = ""
            .cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseDataDispOnly)
            .mcntFPintPbar(0) = IntMaxRow
            .mcntFPintPbar(1) = 0
        End With
        Me.mrsDENP.Visible = False
        mrsDENP.RowCount = mdtbData.Rows.Count

        lblErrAll.Visible = True
        lblErr.Visible = True
        lblErrAll.Text = "エラー明細全部"
        lblErr.Text = "エラー明細一部"

        For IntRow = 0 To IntMaxRow

            ' The progress panel is advanced to the current row index before each row is written,
            ' counting up to the IntMaxRow set above.
            CntFP.mcntFPintPbar(1) = IntRow
            CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseProgress)

            dtbRow = mdtbData.Rows(IntRow)
            '最上行時
            If IntRow = 0 Then
                Call subHacyu33_Display_Head(dtbRow)
            End If
            ' Each line carries its own DELDATE, so there is no mixed case here; only rows with
            ' 99999999 are shaded, across cells 0 to 14.
            If CInt(dtbRow.Item("DELDATE")) = 99999999 Then
                For IntColor = 0 To 14
                    mrsDENP.Rows(IntRow).Cells(IntColor).Style.GradientStyle = GradientStyle.Vertical
                    mrsDENP.Rows(IntRow).Cells(IntColor).Style.BackColor = System.Drawing.Color.Orange
                Next
            End If

            ' JAN is converted with CLng and formatted without separators so long codes keep all
            ' their digits.
            Me.mrsDENP(IntRow, "U1").Value = Format(CLng(dtbRow.Item("JAN")), "#############0")

            Me.mrsDENP(IntRow, "D1").Value = CStr(dtbRow.Item("JANNM"))
            Me.mrsDENP(IntRow, "U2").Value = CStr(dtbRow.Item("MAKERNM"))
            Me.mrsDENP(IntRow, "D2").Value = CStr(dtbRow.Item("HINBAN"))
            Me.mrsDENP(IntRow, "U3").Value = CStr(dtbRow.Item("BUMONNM"))
            ' D3 is written empty in this layout, so no value from earlier content remains in it.
            Me.mrsDENP(IntRow, "D3").Value = ""

            Me.mrsDENP(IntRow, "U4").Value = CStr(dtbRow.Item("SIZENM"))
            Me.mrsDENP(IntRow, "D4").Value = CStr(dtbRow.Item("COLONM"))

            Me.mrsDENP(IntRow, "D5").Value = CStr(dtbRow.Item("KISETUNM"))

            Me.mrsDENP(IntRow, "U5").Value = Format(CInt(dtbRow.Item("KOSU")), "####,##0")
            Me.mrsDENP(IntRow, "U6").Value = Format(CInt(dtbRow.Item("UKIN")), "####,##0")
            Me.mrsDENP(IntRow, "U7").Value = Format(CInt(dtbRow.Item("UKEI")), "####,###,##0")

            ' The cost price and its line total are written only when gintIni下代表示 is 1, matching
            ' the grouped display.
            If gintIni下代表示 = 1 Then
                Me.mrsDENP(IntRow, "D6").Value = Format(CInt(dtbRow.Item("DKIN")), "####,##0")
                Me.mrsDENP(IntRow, "D7").Value = Format(CInt(dtbRow.Item("DKEI")), "####,###,##0")
            End If
        Next
        Me.mrsDENP.Visible = True
        Me.mrsDENP.Focus()
        CntFP.mcntFPintPbar(0) = 0
        CntFP.cntsubFP_Disp(COM_FkeyPnal_No.Pnal_BaseProgress)

    End Sub
End Class
