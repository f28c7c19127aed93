Option Explicit On

Imports Oracle.DataAccess.Client
Imports FrmSK_DENP_DISP.clsCommDB

' The master lookups of the company. A lookup that finds nothing returns False and leaves its name empty.

Namespace clsTENPO
    ''' <summary>
    ''' The derived class only supplies the index query. fncSQL_DataTable_Index_Get binds mintKAISYA
    ''' to its one :KAISYA and adds each row's ItemArray, so the caller's table must start with
    ''' columns for CD and NM in that order.
    ''' </summary>
    Public Class mclsTENPO
        Inherits mclsMaster
        Protected Overrides ReadOnly Property mstrIndexSQL As String = "SELECT CD, NM FROM TENPO WHERE KAISYA = :KAISYA ORDER BY CD"
    End Class
End Namespace

Namespace clsTANTO
    ''' <summary>
    ''' Same pattern as mclsTENPO, over the TANTO rows of the company, ordered by CD.
    ''' </summary>
    Public Class mclsTANTO
        Inherits mclsMaster
        Protected Overrides ReadOnly Property mstrIndexSQL As String = "SELECT CD, NM FROM TANTO WHERE KAISYA = :KAISYA ORDER BY CD"
    End Class
End Namespace

Namespace clsSIIRE
    ''' <summary>
    ''' Same pattern again, over SIIRE; mcnnMate and mintKAISYA must be set before the index call.
    ''' </summary>
    Public Class mclsSIIRE
        Inherits mclsMaster
        Protected Overrides ReadOnly Property mstrIndexSQL As String = "SELECT CD, NM FROM SIIRE WHERE KAISYA = :KAISYA ORDER BY CD"
    End Class
End Namespace

Namespace clsBUMON
    ''' <summary>
    ''' Besides the index, checks one department: set mcnnMate, mintKAISYA and mintCd, then call
    ''' fncBumon_Check.
    ''' </summary>
    Public Class mclsBUMON
        Inherits mclsMaster
        Protected Overrides ReadOnly Property mstrIndexSQL As String = "SELECT CD, NM FROM BUMON WHERE KAISYA = :KAISYA ORDER BY CD"

        Public mintCd As Integer
        Public mstrBumon_Name As String = ""

        Public Function fncBumon_Check() As Boolean
            ' The name is overwritten on each call, so after a miss it holds "" rather than the
            ' previous code's name; the two values follow the order of :KAISYA and :CD in the
            ' text.
            mstrBumon_Name = FncSQL_Name(mcnnMate, "SELECT NM FROM BUMON WHERE KAISYA = :KAISYA AND CD = :CD", mintKAISYA, mintCd)
            Return mstrBumon_Name <> ""
        End Function
    End Class
End Namespace

Namespace clsSNAME
    Public Class mclsSNAME
        Inherits mclsMaster
        ''' <summary>
        ''' This index returns three columns, MAIN, SUB and NM, so the caller's table needs three
        ''' columns in that order.
        ''' </summary>
        Protected Overrides ReadOnly Property mstrIndexSQL As String = "SELECT MAIN, SUB, NM FROM SNAME WHERE KAISYA = :KAISYA ORDER BY MAIN, SUB"

        Public Structure udtSNAME
            Dim mintKAISYA As Integer
            Dim mintMAIN As Integer
            Dim mlngSUB As Long
            Dim mdecVALUE1 As Decimal
        End Structure

        Public mintMain As Integer
        Public mlngSub As Long
        Public mstrSname_Name As String = ""
        ''' <summary>
        ''' A one-element array: fncその他名_get reads its key from this element's own mintKAISYA,
        ''' mintMAIN and mlngSUB, not from the class fields above, so callers fill the element
        ''' first.
        ''' </summary>
        Public mudtSNAME(0) As udtSNAME

        Public Function fncSname_Check() As Boolean
            ' Values are paired with :KAISYA, :MAIN and :SUB in the order they appear in the text,
            ' so the argument order must follow it.
            mstrSname_Name = FncSQL_Name(mcnnMate, "SELECT NM FROM SNAME WHERE KAISYA = :KAISYA AND MAIN = :MAIN AND SUB = :SUB", mintKAISYA, mintMain, mlngSub)
            Return mstrSname_Name <> ""
        End Function

        ''' <summary>Reads VALUE1 of the key in mudtSNAME(0) into the same element.</summary>
        Public Function fncその他名_get() As Boolean
            With mudtSNAME(0)
                Dim dtb As DataTable = FncSQL_Table(mcnnMate, "SELECT VALUE1 FROM SNAME WHERE KAISYA = :KAISYA AND MAIN = :MAIN AND SUB = :SUB", .mintKAISYA, .mintMAIN, .mlngSUB)
                ' On a miss mdecVALUE1 keeps whatever it held before; only the False result shows
                ' that the lookup failed.
                If dtb.Rows.Count = 0 Then Return False
                .mdecVALUE1 = CDec(dtb.Rows(0)("VALUE1"))
            End With
            Return True
        End Function
    End Class
End Namespace

Namespace clsKMF
    ''' <summary>
    ''' Not derived from mclsMaster, so it has no index query; the connection and mintKaisya must be
    ''' set before fncKmf_Check, which empties mstrKmf_Name on a miss.
    ''' </summary>
    Public Class mclsKMF
        Public mcnnMate As OracleConnection
        Public mobjcommDB As mclsCommDB
        Public mintKaisya As Integer
        Public mlngCd As Long
        Public mstrKmf_Name As String = ""

        Public Function fncKmf_Check() As Boolean
            mstrKmf_Name = FncSQL_Name(mcnnMate, "SELECT NM FROM KMF WHERE KAISYA = :KAISYA AND CD = :CD", mintKaisya, mlngCd)
            Return mstrKmf_Name <> ""
        End Function
    End Class
End Namespace

Namespace clsHINBAN
    Public Class mclsHINBAN
        Public Structure udtHINBAN
            Dim mintKISETU As Integer
            Dim mintKIKAKCD1 As Integer
            Dim mintKIKAKCD2 As Integer
            Dim mintKIKAKCD3 As Integer
            Dim mintKIKAKCD4 As Integer
            Dim mintKIKAKCD5 As Integer
            Dim mintKIKAKCD6 As Integer
            Dim mintHINKUBN1 As Integer
            Dim mintHINKUBN2 As Integer
            Dim mintLABELNO As Integer
        End Structure

        Public mcnnMate As OracleConnection
        Public mobjcommDB As mclsCommDB
        Public mintKAISYA As Integer
        Public mintMAKER As Integer
        Public mstrHINBAN As String
        Public mstrHINBAN_NM As String = ""
        Public mudtHINBAN(0) As udtHINBAN

        ''' <summary>
        ''' Checking is the full read, so a successful check also fills mstrHINBAN_NM and
        ''' mudtHINBAN(0).
        ''' </summary>
        Public Function Fnc品番_Check() As Boolean
            Return Fnc品番_Get()
        End Function

        ''' <summary>Reads the item of company, maker and item code into mstrHINBAN_NM and mudtHINBAN(0).</summary>
        Public Function Fnc品番_Get() As Boolean
            ' Only the name is cleared; on a miss mudtHINBAN(0) keeps the previous item's values.
            mstrHINBAN_NM = ""
            Dim dtb As DataTable = FncSQL_Table(mcnnMate, "SELECT * FROM HINBAN WHERE KAISYA = :KAISYA AND MAKER = :MAKER AND HINBAN = :HINBAN", mintKAISYA, mintMAKER, mstrHINBAN)
            If dtb.Rows.Count = 0 Then Return False
            Dim objRow As DataRow = dtb.Rows(0)
            mstrHINBAN_NM = CStr(objRow("NM"))
            With mudtHINBAN(0)
                .mintKISETU = CInt(objRow("KISETU"))
                .mintKIKAKCD1 = CInt(objRow("KIKAKCD1"))
                .mintKIKAKCD2 = CInt(objRow("KIKAKCD2"))
                .mintKIKAKCD3 = CInt(objRow("KIKAKCD3"))
                .mintKIKAKCD4 = CInt(objRow("KIKAKCD4"))
                .mintKIKAKCD5 = CInt(objRow("KIKAKCD5"))
                .mintKIKAKCD6 = CInt(objRow("KIKAKCD6"))
                .mintHINKUBN1 = CInt(objRow("HINKUBN1"))
                .mintHINKUBN2 = CInt(objRow("HINKUBN2"))
                .mintLABELNO = CInt(objRow("LABELNO"))
            End With
            Return True
        End Function
    End Class
End Namespace

Namespace clsSYSTM
    Public Class mclsSYSTM
        Public mcnnMate As OracleConnection
        Public mobjcommDB As mclsCommDB
    End Class
End Namespace

Namespace frmMASTER_GET
    Public Class mfrmMASTER_GET
        Public mcnnMate As OracleConnection
        Public mobjCmn As mclsCommDB
    End Class
End Namespace
