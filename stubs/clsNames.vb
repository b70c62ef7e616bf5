' Replacement for the maker's small master classes (store, staff, class, maker, mix-match,
' supplier, department, tax, EOS code): each lookup is one SELECT by company and code.
Imports clsCommDB

Namespace clsTENPO
    Public Class mclsTENPO
        Inherits mclsMaster

        Public Structure Data
            Dim mintKAISYA As Integer
            Dim mintCD As Integer
            Dim mstrNM As String
        End Structure

        Public mudtTENPO() As Data = New Data(0) {}
        Public mintKAISYA As Integer
        Public mintCD As Integer
        Public mstrTENPO_Name As String = ""

        Public Sub psbClear()
            mintKAISYA = 0
            mintCD = 0
            mstrTENPO_Name = ""
        End Sub

        Public Function fncTENPO_Check() As Boolean
            Dim drw As DataRow = fncRow("SELECT nm FROM tenpo WHERE kaisya = @p0 AND cd = @p1", mintKAISYA, mintCD)
            mstrTENPO_Name = If(drw Is Nothing, "", CStr(drw("nm")))
            Return drw IsNot Nothing
        End Function

        Public Function fnc店舗_get() As Boolean
            Dim drw As DataRow = fncRow("SELECT nm FROM tenpo WHERE kaisya = @p0 AND cd = @p1", mudtTENPO(0).mintKAISYA, mudtTENPO(0).mintCD)
            If drw Is Nothing Then Return False
            mudtTENPO(0).mstrNM = CStr(drw("nm"))
            Return True
        End Function
    End Class
End Namespace

Namespace clsTANTO
    Public Class mclsTANTO
        Inherits mclsMaster

        Public mintKAISYA As Integer
        Public mlngCD As Long
        Public mstrTANTO_Name As String = ""
        Public mintPassWord As Integer
        Public mintLevel As Integer

        Public Function fncTANTO_Check() As Boolean
            Dim drw As DataRow = fncRow("SELECT nm, password, level FROM tanto WHERE kaisya = @p0 AND cd = @p1", mintKAISYA, mlngCD)
            If drw Is Nothing Then
                mstrTANTO_Name = ""
                Return False
            End If
            mstrTANTO_Name = CStr(drw("nm"))
            mintPassWord = CInt(drw("password"))
            mintLevel = CInt(drw("level"))
            Return True
        End Function
    End Class
End Namespace

Namespace clsCLASS
    Public Class mclsCLASS
        Inherits mclsMaster

        Public mintKaisya As Integer
        Public mintCd As Integer
        Public mstrClass_Name As String = ""

        Public Function fncClass_Check() As Boolean
            Dim drw As DataRow = fncRow("SELECT nm FROM class WHERE kaisya = @p0 AND cd = @p1", mintKaisya, mintCd)
            mstrClass_Name = If(drw Is Nothing, "", CStr(drw("nm")))
            Return drw IsNot Nothing
        End Function
    End Class
End Namespace

Namespace clsMAKER
    Public Class mclsMAKER
        Inherits mclsMaster

        Public mintKaisya As Integer
        Public mintCd As Integer
        Public mstrMaker_Name As String = ""

        Public Function fncMaker_Check() As Boolean
            Dim drw As DataRow = fncRow("SELECT nm FROM maker WHERE kaisya = @p0 AND cd = @p1", mintKaisya, mintCd)
            mstrMaker_Name = If(drw Is Nothing, "", CStr(drw("nm")))
            Return drw IsNot Nothing
        End Function
    End Class
End Namespace

Namespace clsMIXMT
    Public Class mclsMIXMT
        Inherits mclsMaster

        Public mintKAISYA As Integer
        Public mintTENPO As Integer
        Public mintCD As Integer
        Public mstrMixmt_Name As String = ""

        Public Function fncMixmt_Check() As Boolean
            Dim drw As DataRow = fncRow("SELECT nm FROM mixmt WHERE kaisya = @p0 AND tenpo = @p1 AND cd = @p2", mintKAISYA, mintTENPO, mintCD)
            mstrMixmt_Name = If(drw Is Nothing, "", CStr(drw("nm")))
            Return drw IsNot Nothing
        End Function
    End Class
End Namespace

Namespace clsSIIRE
    Public Class mclsSIIRE
        Inherits mclsMaster

        Public mintKAISYA As Integer
        Public mintCD As Integer
        Public mstrSIIRE_Name As String = ""

        Public Function fncSIIRE_Check() As Boolean
            Dim drw As DataRow = fncRow("SELECT nm FROM siire WHERE kaisya = @p0 AND cd = @p1", mintKAISYA, mintCD)
            mstrSIIRE_Name = If(drw Is Nothing, "", CStr(drw("nm")))
            Return drw IsNot Nothing
        End Function
    End Class
End Namespace

Namespace clsBUMON
    Public Class mclsBUMON
        Inherits mclsMaster

        Public Structure Data
            Dim mintKAISYA As Integer
            Dim mintCD As Integer
            Dim mstrNM As String
            Dim mintTAXNO As Integer
        End Structure

        Public mudtBUMON() As Data = New Data(0) {}

        Public Function fnc部門_get() As Boolean
            Dim drw As DataRow = fncRow("SELECT nm, taxno FROM bumon WHERE kaisya = @p0 AND cd = @p1", mudtBUMON(0).mintKAISYA, mudtBUMON(0).mintCD)
            If drw Is Nothing Then Return False
            mudtBUMON(0).mstrNM = CStr(drw("nm"))
            mudtBUMON(0).mintTAXNO = CInt(drw("taxno"))
            Return True
        End Function
    End Class
End Namespace

Namespace clsTAXMF
    Public Class mclsTAXMF
        Inherits mclsMaster

        Public Structure Data
            Dim mintKAISYA As Integer
            Dim mintCD As Integer
            Dim mdecRITU1 As Decimal
            Dim mdecRITU2 As Decimal
            Dim mintZDATE As Integer
            Dim mintHASU As Integer
        End Structure

        Public mudtTAXMF() As Data = New Data(0) {}

        Public Function fnc税_get() As Boolean
            Dim drw As DataRow = fncRow("SELECT ritu1, ritu2, zdate, hasu FROM taxmf WHERE kaisya = @p0 AND cd = @p1", mudtTAXMF(0).mintKAISYA, mudtTAXMF(0).mintCD)
            If drw Is Nothing Then Return False
            With mudtTAXMF(0)
                .mdecRITU1 = CDec(drw("ritu1"))
                .mdecRITU2 = CDec(drw("ritu2"))
                .mintZDATE = CInt(drw("zdate"))
                .mintHASU = CInt(drw("hasu"))
            End With
            Return True
        End Function
    End Class
End Namespace

Namespace clsEOSCD
    Public Class mclsEOSCD
        Inherits mclsMaster

        Public Structure Data
            Dim mintKAISYA As Integer
            Dim mintTENPO As Integer
            Dim mlngJAN As Long
            Dim mintSIIRE As Integer
            Dim mlngEOSCD As Long
        End Structure

        Public mudtEOSCD() As Data = New Data(0) {}
        Public mbln有効(10) As Boolean

        Public Function fnc仕入単品CD_get() As Boolean
            With mudtEOSCD(0)
                Dim drw As DataRow = fncRow("SELECT eoscd FROM eoscd WHERE kaisya = @p0 AND tenpo = @p1 AND jan = @p2 AND siire = @p3", .mintKAISYA, .mintTENPO, .mlngJAN, .mintSIIRE)
                If drw Is Nothing Then Return False
                .mlngEOSCD = CLng(drw("eoscd"))
            End With
            Return True
        End Function
    End Class
End Namespace

Namespace clsSSNAME
    Public Class mclsSSNAME
        Inherits mclsMaster
    End Class
End Namespace

Namespace clsBSYOHN
    Public Class mclsBSYOHN
        Inherits mclsMaster
    End Class
End Namespace

Namespace clsSNAME
    Public Class mclsSNAME
        Inherits mclsMaster

        Public Structure Data
            Dim mintKAISYA As Integer
            Dim mintMAIN As Integer
            Dim mlngSUB As Long
            Dim mstrNM As String
            Dim mstrNM2 As String
            Dim mdecVALUE1 As Decimal
        End Structure

        Public mudtSNAME() As Data = New Data(0) {}
        Public mintKaisya As Integer
        Public mintMain As Integer
        Public mlngSub As Long
        Public mstrSname_Name As String = ""

        Private Const C_SQL As String = "SELECT nm, nm2, value1 FROM sname WHERE kaisya = @p0 AND main = @p1 AND sub = @p2"

        Public Function fncその他名_get() As Boolean
            With mudtSNAME(0)
                Dim drw As DataRow = fncRow(C_SQL, .mintKAISYA, .mintMAIN, .mlngSUB)
                If drw Is Nothing Then Return False
                .mstrNM = CStr(drw("nm"))
                .mstrNM2 = CStr(drw("nm2"))
                .mdecVALUE1 = CDec(drw("value1"))
            End With
            Return True
        End Function

        Public Sub subその他名_Clear_All()
            mudtSNAME = New Data(0) {}
        End Sub

        Public Function fncSname_Check() As Boolean
            Dim drw As DataRow = fncRow(C_SQL, mintKaisya, mintMain, mlngSub)
            mstrSname_Name = If(drw Is Nothing, "", CStr(drw("nm")))
            Return drw IsNot Nothing
        End Function
    End Class
End Namespace

Namespace clsSYOHN_H
    Public Class mclsSYOHN_H
        Inherits mclsMaster

        Public Structure Data
            Dim mintKAISYA As Integer
            Dim mintTENPO As Integer
            Dim mlngCD As Long
            Dim mintHKUBN As Integer
            Dim mintHATEN As Integer
            Dim mdblHALOT As Double
            Dim mdblTZAIKO As Double
            Dim mintHATDATE As Integer
            Dim mintZHADATE As Integer
        End Structure

        Public mudtSYOHN_H() As Data = New Data(0) {}
        Public mbln有効(10) As Boolean

        Public Function fnc発注商品_get() As Boolean
            With mudtSYOHN_H(0)
                Dim drw As DataRow = fncRow("SELECT * FROM syohn_h WHERE kaisya = @p0 AND tenpo = @p1 AND cd = @p2", .mintKAISYA, .mintTENPO, .mlngCD)
                If drw Is Nothing Then Return False
                .mintHKUBN = CInt(drw("hkubn"))
                .mintHATEN = CInt(drw("haten"))
                .mdblHALOT = CDbl(drw("halot"))
                .mdblTZAIKO = CDbl(drw("tzaiko"))
                .mintHATDATE = CInt(drw("hatdate"))
                .mintZHADATE = CInt(drw("zhadate"))
            End With
            Return True
        End Function
    End Class
End Namespace

Namespace clsSETMF
    Public Class mclsSETMF
        Inherits mclsMaster

        Public Structure Data
            Dim mintGYO As Integer
            Dim mlngJAN As Long
            Dim mdecKOSU As Decimal
            Dim mdecDKINS As Decimal
            Dim mdecUKINS As Decimal
        End Structure

        Public mudtSETMF() As Data
        Public mintKaisya As Integer
        Public mintTenpo As Integer
        Public mlngCd As Long
        Public mbln有効(10) As Boolean

        ''' <summary>Every set item of the product in line order; mudtSETMF is Nothing when it has none.</summary>
        Public Function fncセット物_get2() As Boolean
            Dim dtb As DataTable = mcnnMate.Query("SELECT gyo, jan, kosu, dkins, ukins FROM setmf WHERE kaisya = @p0 AND tenpo = @p1 AND cd = @p2 ORDER BY gyo", mintKaisya, mintTenpo, mlngCd)
            mudtSETMF = Nothing
            If dtb.Rows.Count = 0 Then Return False
            mudtSETMF = New Data(dtb.Rows.Count - 1) {}
            For i As Integer = 0 To dtb.Rows.Count - 1
                With mudtSETMF(i)
                    .mintGYO = CInt(dtb.Rows(i)("gyo"))
                    .mlngJAN = CLng(dtb.Rows(i)("jan"))
                    .mdecKOSU = CDec(dtb.Rows(i)("kosu"))
                    .mdecDKINS = CDec(dtb.Rows(i)("dkins"))
                    .mdecUKINS = CDec(dtb.Rows(i)("ukins"))
                End With
            Next
            Return True
        End Function
    End Class
End Namespace
