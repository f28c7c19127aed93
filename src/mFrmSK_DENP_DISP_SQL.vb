' Builds Oracle-dialect SELECT statements that read the detail rows of one slip from IDOTZ. Each
' method fixes A.KUBN to its own value (1, 2, 3, 11 or 12) and outer-joins lookup tables to turn
' codes into display names. All five methods write the same shared fields: mstrSQL_Item,
' mstrSQL_From, mstrSQL_Where and mstrSQL_Order hold the SELECT list, FROM list, WHERE clause and
' ORDER BY, and each method joins them into mstrSQL at its end. The key values come from
' gintInKaisya, gintInSdate, gintInTenpo and gintInSEQ. The flags gintSizeNameType,
' gintColorNameType and gintSyohnTenpoLock choose which joins are emitted, so all of these must be
' set before a method is called. The methods only build text and run nothing, and each call
' overwrites every field, so mstrSQL holds only the statement from the latest call.
Option Explicit On

Imports System
Imports GrapeCity.Win.MultiRow
Imports System.Data.SqlClient

Imports FrmSK_DENP_DISP.clsKMF
Imports FrmSK_DENP_DISP.clsSYSTM
Imports FrmSK_DENP_DISP.clsBUMON
Imports FrmSK_DENP_DISP.clsSIIRE
Imports FrmSK_DENP_DISP.clsSNAME
Imports FrmSK_DENP_DISP.clsHINBAN
Imports FrmSK_DENP_DISP.clsTENPO
Imports FrmSK_DENP_DISP.clsTANTO

Partial Public Class mFrmSK_DENP_DISP
    Inherits System.Windows.Forms.Form

    '19.05.06 標準化

    '項目定義体

    'SQL

    Private Sub subIdotz38_01_Make_SQL()

        'クエリー文字列の初期化
        mstrSQL = ""

        '********************************************************************************
        '項目の生成
        '-------------------------------------------------------------------------------
        mstrSQL_Item = " SELECT "
        'NVL()により０に置き換え（整数項目）
        mstrSQL_Item = mstrSQL_Item & "  NVL(A.S_DATE    ,0   ) AS SDATE "
        ' The KUBN 1, 3, 11 and 12 builders emit these leading aliases in the same form, so the
        ' result columns can be read by the same names. NVL turns a NULL numeric column into 0, so
        ' these columns never come back NULL.
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.ATEN      ,0   ) AS ATEN  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KUBN      ,0   ) AS KUBN  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DENP      ,0   ) AS DENP  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DDATE     ,0   ) AS DDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.NDATE     ,0   ) AS NDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TANTO     ,0   ) AS TANTO "
        'NVL()により""に置き換え（文字列項目）
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.MEMO      ,' ' ) AS MEMO  "

        ' The names below come from outer-joined lookup tables. When no master row matches, B.NM,
        ' C.NM and D.NM are NULL, and NVL returns the one-space string ' ' instead.
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.JAN       ,0   ) AS  JAN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(B.NM        ,' ' ) AS  JANNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(D.NM        ,' ' ) AS  MAKERNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.HINBAN    ,' ' ) AS  HINBAN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(C.NM        ,' ' ) AS  BUMONNM "


        ' KISETUNM comes from SNAME rows of category MAIN 3 whose SUB equals A.KISETU, through
        ' alias E.
        mstrSQL_Item = mstrSQL_Item & " ,NVL(E.NM        ,' ' ) AS  KISETUNM "
        ' The size name has two sources, chosen by gintSizeNameType. With 0, it reads SNAME rows
        ' of MAIN 6 keyed by A.SIZENO (alias F). With any other value, it reads SSIZE from the
        ' SYOHN row of the same JAN (alias I). The same test also picks the FROM entry and the
        ' join conditions below, so all three must agree or the statement refers to an alias it
        ' never declares.
        If gintSizeNameType = 0 Then
            ' DECODE gives ' ' when F.SUB is 0, so size code 0 shows blank even if SNAME holds a
            ' name for it. For A.SIZENO = 5 with a matching row, F.NM is returned. With no
            ' matching row, F.SUB is NULL, which is not equal to 0, so NVL(F.NM,' ') yields ' '.
            mstrSQL_Item = mstrSQL_Item & " ,DECODE(F.SUB,0,' ',NVL(F.NM        ,' ' )) AS  SIZENM "
        Else
            ' SSIZE is read directly from the joined SYOHN row, with no code-0 blanking; a missing
            ' row gives ' '.
            mstrSQL_Item = mstrSQL_Item & " ,NVL(I.SSIZE , ' ') AS SIZENM  "
        End If

        ' The colour name follows the same two-way rule as the size name. With 0, it reads SNAME
        ' MAIN 8 keyed by A.COLONO (alias G) with the code-0 blanking. Otherwise it reads COLOR
        ' from a SYOHN copy under alias H.
        If gintColorNameType = 0 Then
            mstrSQL_Item = mstrSQL_Item & " ,DECODE(G.SUB,0,' ',NVL(G.NM        ,' ' )) AS  COLONM "
        Else
            mstrSQL_Item = mstrSQL_Item & " ,NVL(H.COLOR, ' ') AS COLONM  "
        End If

        ' Quantity and amount columns also default to 0, so NULLs in IDOTZ reach the result as
        ' zeros.
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KOSU      ,0   ) AS  KOSU "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DKIN      ,0   ) AS  DKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.UKIN      ,0   ) AS  UKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DKEI      ,0   ) AS  DKEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.UKEI      ,0   ) AS  UKEI "
        ' DELDATE is selected as well as filtered, so each row shows which of the two accepted
        ' values it carries.
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DELDATE   ,0   ) AS DELDATE "

        mstrSQL_From = " FROM  IDOTZ A , SYOHN B , BUMON C , MAKER D "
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


        ' Values are appended as text with &, so the statement holds the integers themselves and
        ' uses no bind parameters. Each fragment starts with a space so that concatenation never
        ' fuses two tokens, and new conditions need that leading space too.
        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        ' Only rows whose DELDATE is 0 or 99999999 pass; any other value drops the row.
        mstrSQL_Where = mstrSQL_Where & "  AND A.DELDATE IN( 0,99999999 ) "
        ' The row filters on A are the same in all five methods except this KUBN value, so KUBN
        ' alone decides which group of a slip's rows this method returns. BGYO = 0 is required in
        ' every method.
        mstrSQL_Where = mstrSQL_Where & "  AND A.KUBN    = 1 "
        mstrSQL_Where = mstrSQL_Where & "  AND A.BGYO    = 0 "
        ' (+) marks the lookup side of an Oracle outer join: an IDOTZ row is kept even with no
        ' matching SYOHN row, and B's columns are then NULL. Every predicate on a lookup alias
        ' needs (+). Leaving it off one predicate makes that join act as a filter, which removes
        ' unmatched detail rows.
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = B.KAISYA(+) "
        ' With gintSyohnTenpoLock = 0, SYOHN is looked up per store through A.TENPO. Any other
        ' value joins only SYOHN rows with TENPO 0, whatever store the detail row has. For
        ' example, with the flag at 1 and A.TENPO at 12, the name comes from the TENPO 0 row with
        ' the same KAISYA and JAN.
        If gintSyohnTenpoLock = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = B.TENPO(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   AND 0        = B.TENPO(+) "
        End If

        mstrSQL_Where = mstrSQL_Where & "   AND A.JAN    = B.CD(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.BUMON  = C.CD(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = D.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.MAKER  = D.CD(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = E.KAISYA(+) "
        ' Constant conditions such as 3 = E.MAIN(+) pick one category of SNAME rows. They carry
        ' (+) because, without it, E.MAIN is NULL for an unmatched row, 3 = NULL is not true, and
        ' the detail row would disappear.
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
            ' This is the same store rule again for the colour copy H, keeping it on the same
            ' SYOHN row as B and I.
            mstrSQL_Where = mstrSQL_Where & "   AND " & If(gintSyohnTenpoLock = 0, "A.TENPO", "0") & " = H.TENPO(+) "
            mstrSQL_Where = mstrSQL_Where & "   AND A.JAN  = H.CD(+) "
        End If


        ' S_DATE, TENPO and SEQ pin the query to one slip. Their current values are copied into
        ' the text when the method runs, so changing the globals afterwards does not change
        ' mstrSQL.
        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE = " & gintInSdate
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where = mstrSQL_Where & "   AND A.SEQ    = " & gintInSEQ

        ' GYO is not selected, but it still sets the row order, so the result follows the
        ' detail-line order.
        mstrSQL_Order = " ORDER BY A.GYO "

        '文字列の結合
        mstrSQL = mstrSQL_Item _
                & mstrSQL_From _
                & mstrSQL_Where _
                & mstrSQL_Order


    End Sub

    ''' <summary>
    ''' Builds the KUBN 2 query. It matches the KUBN 1 builder, size and colour branches included,
    ''' except for A.KUBN = 2 and the first two column aliases.
    ''' </summary>
    Private Sub subIdotz38_02_Make_SQL()

        'クエリー文字列の初期化
        mstrSQL = ""

        '********************************************************************************
        '項目の生成
        '-------------------------------------------------------------------------------
        mstrSQL_Item = " SELECT "
        'NVL()により０に置き換え（整数項目）
        mstrSQL_Item = mstrSQL_Item & "  NVL(A.S_DATE    ,0   ) AS SDATE "
        ' Here the alias TENPO holds A.ATEN and ATEN holds A.TENPO, the reverse of the other four
        ' methods. The WHERE clause still joins and filters on A.TENPO, so reading the TENPO
        ' column of this result gives the A.ATEN value.
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.ATEN      ,0   ) AS TENPO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TENPO     ,0   ) AS ATEN  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KUBN      ,0   ) AS KUBN  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DENP      ,0   ) AS DENP  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DDATE     ,0   ) AS DDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.NDATE     ,0   ) AS NDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TANTO     ,0   ) AS TANTO "
        'NVL()により""に置き換え（文字列項目）
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.MEMO      ,' ' ) AS MEMO  "

        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.JAN       ,0   ) AS  JAN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(B.NM        ,' ' ) AS  JANNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(D.NM        ,' ' ) AS  MAKERNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.HINBAN    ,' ' ) AS  HINBAN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(C.NM        ,' ' ) AS  BUMONNM "

        mstrSQL_Item = mstrSQL_Item & " ,NVL(E.NM        ,' ' ) AS  KISETUNM "
        ' The size source depends on gintSizeNameType in three places in this method, as in the
        ' KUBN 1 builder: here, in the FROM list and in the join conditions.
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


        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KOSU      ,0   ) AS  KOSU "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DKIN      ,0   ) AS  DKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.UKIN      ,0   ) AS  UKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DKEI      ,0   ) AS  DKEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.UKEI      ,0   ) AS  UKEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DELDATE   ,0   ) AS DELDATE "

        mstrSQL_From = " FROM  IDOTZ A , SYOHN B , BUMON C , MAKER D "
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
        ' KUBN = 2 is the only row filter that differs from the KUBN 1 builder.
        mstrSQL_Where = mstrSQL_Where & "  AND A.KUBN    = 2 "
        mstrSQL_Where = mstrSQL_Where & "  AND A.BGYO    = 0 "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = B.KAISYA(+) "
        If gintSyohnTenpoLock = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = B.TENPO(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   AND 0        = B.TENPO(+) "
        End If

        mstrSQL_Where = mstrSQL_Where & "   AND A.JAN    = B.CD(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.BUMON  = C.CD(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = D.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.MAKER  = D.CD(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = E.KAISYA(+) "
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


        ' These key predicates are the same in all five builders, so one slip key can be run
        ' against each KUBN by calling the matching method.
        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE = " & gintInSdate
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where = mstrSQL_Where & "   AND A.SEQ    = " & gintInSEQ

        mstrSQL_Order = " ORDER BY A.GYO "

        '文字列の結合
        mstrSQL = mstrSQL_Item _
                & mstrSQL_From _
                & mstrSQL_Where _
                & mstrSQL_Order

    End Sub

    ''' <summary>
    ''' Builds the KUBN 3 query, which has no size or colour switches. It always uses SNAME F and G,
    ''' ignoring gintSizeNameType and gintColorNameType, and alias H is a second BUMON copy keyed by
    ''' A.ABUMON.
    ''' </summary>
    Private Sub subIdotz38_03_Make_SQL()

        'クエリー文字列の初期化
        mstrSQL = ""

        '********************************************************************************
        '項目の生成
        '-------------------------------------------------------------------------------
        mstrSQL_Item = " SELECT "
        'NVL()により０に置き換え（整数項目）
        mstrSQL_Item = mstrSQL_Item & "  NVL(A.S_DATE    ,0   ) AS SDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.ATEN      ,0   ) AS ATEN  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KUBN      ,0   ) AS KUBN  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DENP      ,0   ) AS DENP  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DDATE     ,0   ) AS DDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.NDATE     ,0   ) AS NDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TANTO     ,0   ) AS TANTO "
        'NVL()により""に置き換え（文字列項目）
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.MEMO      ,' ' ) AS MEMO  "

        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.JAN       ,0   ) AS  JAN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(B.NM        ,' ' ) AS  JANNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(D.NM        ,' ' ) AS  MAKERNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.HINBAN    ,' ' ) AS  HINBAN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(C.NM        ,' ' ) AS  BUMONNM "
        ' ABUMONNM is a second department name, taken from BUMON alias H through A.ABUMON, next to
        ' BUMONNM, which comes from C through A.BUMON.
        mstrSQL_Item = mstrSQL_Item & " ,NVL(H.NM        ,' ' ) AS  ABUMONNM "

        mstrSQL_Item = mstrSQL_Item & " ,NVL(E.NM        ,' ' ) AS  KISETUNM "
        ' This method always uses the SNAME code-name form for size and colour, including the
        ' DECODE that blanks code 0.
        mstrSQL_Item = mstrSQL_Item & " ,DECODE(F.SUB,0,' ',NVL(F.NM        ,' ' )) AS  SIZENM "
        mstrSQL_Item = mstrSQL_Item & " ,DECODE(G.SUB,0,' ',NVL(G.NM        ,' ' )) AS  COLONM "

        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KOSU      ,0   ) AS  KOSU "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DKIN      ,0   ) AS  DKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.UKIN      ,0   ) AS  UKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DKEI      ,0   ) AS  DKEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.UKEI      ,0   ) AS  UKEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DELDATE   ,0   ) AS DELDATE "

        mstrSQL_From = " FROM  IDOTZ A , SYOHN B , BUMON C , MAKER D "
        ' All eight aliases are fixed here, so any change to this list needs matching changes in
        ' the SELECT list and the WHERE clause.
        mstrSQL_From = mstrSQL_From & "     ,SNAME E , SNAME F , SNAME G , BUMON H "

        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        mstrSQL_Where = mstrSQL_Where & "  AND A.DELDATE IN ( 0,99999999 ) "
        mstrSQL_Where = mstrSQL_Where & "  AND A.KUBN    = 3 "
        mstrSQL_Where = mstrSQL_Where & "  AND A.BGYO    = 0 "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = B.KAISYA(+) "
        If gintSyohnTenpoLock = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = B.TENPO(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   AND 0        = B.TENPO(+) "
        End If

        mstrSQL_Where = mstrSQL_Where & "   AND A.JAN    = B.CD(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.BUMON  = C.CD(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = D.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.MAKER  = D.CD(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = E.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND 3        = E.MAIN(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KISETU = E.SUB(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = F.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND 6        = F.MAIN(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.SIZENO = F.SUB(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = G.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND 8        = G.MAIN(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.COLONO = G.SUB(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = H.KAISYA(+) "
        ' H is joined on KAISYA and CD only, the same pattern as C, so it outer-joins the BUMON
        ' row for A.ABUMON.
        mstrSQL_Where = mstrSQL_Where & "   AND A.ABUMON  = H.CD(+) "

        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE = " & gintInSdate
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where = mstrSQL_Where & "   AND A.SEQ    = " & gintInSEQ

        mstrSQL_Order = " ORDER BY A.GYO "

        '文字列の結合
        mstrSQL = mstrSQL_Item _
                & mstrSQL_From _
                & mstrSQL_Where _
                & mstrSQL_Order

    End Sub

    ''' <summary>
    ''' Builds the KUBN 11 query. It adds FRKUBN and its name, and, like the KUBN 3 builder, always
    ''' uses SNAME for F and G whatever the size and colour flags say.
    ''' </summary>
    Private Sub subIdotz38_11_Make_SQL()

        'クエリー文字列の初期化
        mstrSQL = ""
        '********************************************************************************
        '項目の生成
        '-------------------------------------------------------------------------------
        mstrSQL_Item = " SELECT "
        'NVL()により０に置き換え（整数項目）
        mstrSQL_Item = mstrSQL_Item & "  NVL(A.S_DATE    ,0   ) AS SDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.ATEN      ,0   ) AS ATEN  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KUBN      ,0   ) AS KUBN  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DENP      ,0   ) AS DENP  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DDATE     ,0   ) AS DDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.NDATE     ,0   ) AS NDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TANTO     ,0   ) AS TANTO "
        'NVL()により""に置き換え（文字列項目）
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.MEMO      ,' ' ) AS MEMO  "
        ' FRKUBN is returned both as its raw code and, through alias H, as a name. A missing code
        ' gives 0 and a missing name gives ' '.
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.FRKUBN    ,0   ) AS FRKUBN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(H.NM        ,' ' ) AS FRKUBNNM "

        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.JAN       ,0   ) AS  JAN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(B.NM        ,' ' ) AS  JANNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(D.NM        ,' ' ) AS  MAKERNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.HINBAN    ,' ' ) AS  HINBAN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(C.NM        ,' ' ) AS  BUMONNM "

        mstrSQL_Item = mstrSQL_Item & " ,NVL(E.NM        ,' ' ) AS  KISETUNM "
        mstrSQL_Item = mstrSQL_Item & " ,DECODE(F.SUB,0,' ',NVL(F.NM        ,' ' )) AS  SIZENM "
        mstrSQL_Item = mstrSQL_Item & " ,DECODE(G.SUB,0,' ',NVL(G.NM        ,' ' )) AS  COLONM "

        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KOSU      ,0   ) AS  KOSU "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DKIN      ,0   ) AS  DKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.UKIN      ,0   ) AS  UKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DKEI      ,0   ) AS  DKEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.UKEI      ,0   ) AS  UKEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DELDATE   ,0   ) AS DELDATE "

        mstrSQL_From = " FROM  IDOTZ A , SYOHN B , BUMON C , MAKER D "
        mstrSQL_From = mstrSQL_From & "     ,SNAME E , SNAME F , SNAME G , SNAME H "

        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        mstrSQL_Where = mstrSQL_Where & "  AND A.DELDATE IN( 0,99999999 ) "
        mstrSQL_Where = mstrSQL_Where & "  AND A.KUBN    = 11 "
        mstrSQL_Where = mstrSQL_Where & "  AND A.BGYO    = 0 "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = B.KAISYA(+) "
        If gintSyohnTenpoLock = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = B.TENPO(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   AND 0        = B.TENPO(+) "
        End If
        mstrSQL_Where = mstrSQL_Where & "   AND A.JAN    = B.CD(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.BUMON  = C.CD(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = D.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.MAKER  = D.CD(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = E.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND 3        = E.MAIN(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KISETU = E.SUB(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = F.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND 6        = F.MAIN(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.SIZENO = F.SUB(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = G.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND 8        = G.MAIN(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.COLONO = G.SUB(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = H.KAISYA(+) "
        ' Here H is SNAME category 9 keyed by A.FRKUBN. The KUBN 12 builder uses category 10 for
        ' the same column, so the same FRKUBN value can resolve to different names in the two
        ' methods.
        mstrSQL_Where = mstrSQL_Where & "   AND 9        = H.MAIN(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.FRKUBN = H.SUB(+) "

        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE = " & gintInSdate
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where = mstrSQL_Where & "   AND A.SEQ    = " & gintInSEQ

        mstrSQL_Order = " ORDER BY A.GYO "

        '文字列の結合
        mstrSQL = mstrSQL_Item _
                & mstrSQL_From _
                & mstrSQL_Where _
                & mstrSQL_Order

    End Sub

    ''' <summary>
    ''' Builds the KUBN 12 query. It matches the KUBN 11 builder except for A.KUBN = 12 and SNAME
    ''' category 10 for the FRKUBN name. The second " SELECT " assignment restarts the list, so the
    ''' statement holds one SELECT.
    ''' </summary>
    Private Sub subIdotz38_12_Make_SQL()

        'クエリー文字列の初期化
        mstrSQL = ""
        '********************************************************************************
        '項目の生成
        '-------------------------------------------------------------------------------
        mstrSQL_Item = " SELECT "
        '項目の生成
        '-------------------------------------------------------------------------------
        mstrSQL_Item = " SELECT "
        'NVL()により０に置き換え（整数項目）
        mstrSQL_Item = mstrSQL_Item & "  NVL(A.S_DATE    ,0   ) AS SDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TENPO     ,0   ) AS TENPO "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.ATEN      ,0   ) AS ATEN  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KUBN      ,0   ) AS KUBN  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DENP      ,0   ) AS DENP  "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DDATE     ,0   ) AS DDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.NDATE     ,0   ) AS NDATE "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.TANTO     ,0   ) AS TANTO "
        'NVL()により""に置き換え（文字列項目）
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.MEMO      ,' ' ) AS MEMO  "
        ' The FRKUBN code and name use the same NVL defaults as in the KUBN 11 builder.
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.FRKUBN    ,0   ) AS FRKUBN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(H.NM        ,' ' ) AS FRKUBNNM "

        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.JAN       ,0   ) AS  JAN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(B.NM        ,' ' ) AS  JANNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(D.NM        ,' ' ) AS  MAKERNM "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.HINBAN    ,' ' ) AS  HINBAN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(C.NM        ,' ' ) AS  BUMONNM "

        mstrSQL_Item = mstrSQL_Item & " ,NVL(E.NM        ,' ' ) AS  KISETUNM "
        mstrSQL_Item = mstrSQL_Item & " ,DECODE(F.SUB,0,' ',NVL(F.NM        ,' ' )) AS  SIZENM "
        mstrSQL_Item = mstrSQL_Item & " ,DECODE(G.SUB,0,' ',NVL(G.NM        ,' ' )) AS  COLONM "

        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.KOSU      ,0   ) AS  KOSU "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DKIN      ,0   ) AS  DKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.UKIN      ,0   ) AS  UKIN "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DKEI      ,0   ) AS  DKEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.UKEI      ,0   ) AS  UKEI "
        mstrSQL_Item = mstrSQL_Item & " ,NVL(A.DELDATE   ,0   ) AS  DELDATE "

        mstrSQL_From = " FROM  IDOTZ A , SYOHN B , BUMON C , MAKER D "
        mstrSQL_From = mstrSQL_From & "     ,SNAME E , SNAME F , SNAME G , SNAME H "

        mstrSQL_Where = " WHERE A.KAISYA = " & gintInKaisya
        mstrSQL_Where = mstrSQL_Where & "  AND A.DELDATE IN( 0,99999999 ) "
        ' KUBN = 12 is one of the two differences from the KUBN 11 builder; the other is the
        ' category on H.
        mstrSQL_Where = mstrSQL_Where & "  AND A.KUBN    = 12 "
        mstrSQL_Where = mstrSQL_Where & "  AND A.BGYO    = 0 "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = B.KAISYA(+) "
        If gintSyohnTenpoLock = 0 Then
            mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = B.TENPO(+) "
        Else
            mstrSQL_Where = mstrSQL_Where & "   AND 0        = B.TENPO(+) "
        End If
        mstrSQL_Where = mstrSQL_Where & "   AND A.JAN    = B.CD(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = C.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.BUMON  = C.CD(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = D.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.MAKER  = D.CD(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = E.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND 3        = E.MAIN(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KISETU = E.SUB(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = F.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND 6        = F.MAIN(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.SIZENO = F.SUB(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = G.KAISYA(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND 8        = G.MAIN(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.COLONO = G.SUB(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.KAISYA = H.KAISYA(+) "
        ' Category 10 here, against 9 in the KUBN 11 builder, is the only join difference between
        ' the two methods.
        mstrSQL_Where = mstrSQL_Where & "   AND 10       = H.MAIN(+) "
        mstrSQL_Where = mstrSQL_Where & "   AND A.FRKUBN = H.SUB(+) "

        ' Set gintInSdate, gintInTenpo and gintInSEQ before calling, because their values are
        ' fixed into the text at this point.
        mstrSQL_Where = mstrSQL_Where & "   AND A.S_DATE = " & gintInSdate
        mstrSQL_Where = mstrSQL_Where & "   AND A.TENPO  = " & gintInTenpo
        mstrSQL_Where = mstrSQL_Where & "   AND A.SEQ    = " & gintInSEQ

        ' Like every builder, this method reassigns all four fragments before joining them, so no
        ' leftover from an earlier call can leak into mstrSQL.
        mstrSQL_Order = " ORDER BY A.GYO "
        '文字列の結合
        mstrSQL = mstrSQL_Item _
                & mstrSQL_From _
                & mstrSQL_Where _
                & mstrSQL_Order


    End Sub

End Class
