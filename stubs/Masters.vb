' Stand-ins for the in-house master readers (clsTENPO, clsTANTO, clsSNAME, clsSYSTM, clsRyokou,
' clsTehai, clsAnnai, clsTenjyo, clsRyouri, clsHotel, clsBUS). Each reads its company's rows from
' the PostgreSQL tables that stubs/db.sql creates into the table its caller made.
Imports clsCommDB
Imports Oracle.DataAccess.Client

Namespace clsTENPO
    ''' <summary>Stores.</summary>
    Public Class mclsTENPO
        Public mcnnMate As OracleConnection
        Public mobjcommDB As mclsCommDB
        Public mintKAISYA As Integer

        Public Function fncSQL_DataTable_Index_Get(ByVal dtbTable As DataTable) As Boolean
            Return mcnnMate.Fill(dtbTable, "SELECT cd AS ""CD"", nm AS ""NM"" FROM tenpo WHERE kaisya = @p0 ORDER BY cd", mintKAISYA)
        End Function
    End Class
End Namespace

Namespace clsTANTO
    ''' <summary>Staff.</summary>
    Public Class mclsTANTO
        Public mcnnMate As OracleConnection
        Public mobjcommDB As mclsCommDB
        Public mintKAISYA As Integer

        Public Function fncSQL_DataTable_Index_Get(ByVal dtbTable As DataTable) As Boolean
            Return mcnnMate.Fill(dtbTable, "SELECT cd AS ""CD"", nm AS ""NM"" FROM tanto WHERE kaisya = @p0 ORDER BY cd", mintKAISYA)
        End Function
    End Class
End Namespace

Namespace clsSNAME
    ''' <summary>One other-names row, the key and the value that fncその他名_get reads.</summary>
    Public Structure udtSNAME
        Public mintKAISYA As Integer
        Public mintMAIN As Integer
        Public mlngSUB As Long
        Public mdecVALUE1 As Decimal
    End Structure

    ''' <summary>Other names: groups (MAIN) of codes (SUB) with names and values.</summary>
    Public Class mclsSNAME
        Public mcnnMate As OracleConnection
        Public mobjcommDB As mclsCommDB
        Public mintKaisya As Integer
        Public mudtSNAME(0) As udtSNAME

        Public Function fncSQL_DataTable_Index_Get(ByVal dtbTable As DataTable) As Boolean
            Return mcnnMate.Fill(dtbTable, "SELECT main AS ""MAIN"", sub AS ""SUB"", nm AS ""NM"", nm2 AS ""NM2"", value1 AS ""VALUE1"", value2 AS ""VALUE2"" " &
                                          "FROM sname WHERE kaisya = @p0 ORDER BY main, sub", mintKaisya)
        End Function

        ''' <summary>
        ''' Reads the row keyed by mudtSNAME(0) into its VALUE1; False when there is none.
        ''' </summary>
        Public Function fncその他名_get() As Boolean
            Dim dtb As New DataTable
            dtb.Columns.Add("VALUE1", GetType(Decimal))
            With mudtSNAME(0)
                If Not mcnnMate.Fill(dtb, "SELECT value1 AS ""VALUE1"" FROM sname WHERE kaisya = @p0 AND main = @p1 AND sub = @p2",
                                     .mintKAISYA, .mintMAIN, .mlngSUB) OrElse dtb.Rows.Count = 0 Then Return False
                .mdecVALUE1 = If(IsDBNull(dtb.Rows(0)("VALUE1")), 0D, CDec(dtb.Rows(0)("VALUE1")))
            End With
            Return True
        End Function
    End Class
End Namespace

Namespace clsSYSTM
    ''' <summary>The company's system row: first month of the business year and closing day.</summary>
    Public Structure udtSYSTM
        Public mintKAISYA As Integer
        Public mintHAJIME As Integer
        Public mintSIME As Integer
    End Structure

    Public Class mclsSYSTM
        Public mcnnMate As OracleConnection
        Public mobjcommDB As mclsCommDB
        Public mudtSYSTM(0) As udtSYSTM

        Public Sub subシステム_Clear_All()
            mudtSYSTM(0) = New udtSYSTM
        End Sub

        ''' <summary>Reads the row of mudtSYSTM(0).mintKAISYA; False when there is none.</summary>
        Public Function fncシステム_get() As Boolean
            Dim dtb As New DataTable
            dtb.Columns.Add("HAJIME", GetType(Integer))
            dtb.Columns.Add("SIME", GetType(Integer))
            If Not mcnnMate.Fill(dtb, "SELECT hajime AS ""HAJIME"", sime AS ""SIME"" FROM systm WHERE kaisya = @p0",
                                 mudtSYSTM(0).mintKAISYA) OrElse dtb.Rows.Count = 0 Then Return False
            mudtSYSTM(0).mintHAJIME = CInt(dtb.Rows(0)("HAJIME"))
            mudtSYSTM(0).mintSIME = CInt(dtb.Rows(0)("SIME"))
            Return True
        End Function
    End Class
End Namespace

Namespace clsMaster
    ''' <summary>
    ''' What the code masters below share: their company's rows of one table, code and name, and
    ''' for travel, arrangements and guides also branch and telephone.
    ''' </summary>
    Public MustInherit Class mclsCodeMaster
        Public mcnnMate As OracleConnection
        Public mobjcommDB As mclsCommDB
        Public gintKAISYA As Integer
        Private ReadOnly mstrSQL As String

        Protected Sub New(ByVal strTable As String, ByVal blnSitenTel As Boolean)
            mstrSQL = "SELECT cd AS ""CD"", nm AS ""NM""" & If(blnSitenTel, ", siten AS ""SITEN"", tel AS ""TEL""", "") &
                      " FROM " & strTable & " WHERE kaisya = @p0 ORDER BY cd"
        End Sub

        Public Function FncRaed_DataTable1(ByVal dtbTable As DataTable) As Boolean
            Return mcnnMate.Fill(dtbTable, mstrSQL, gintKAISYA)
        End Function
    End Class
End Namespace

Namespace clsRyokou
    ''' <summary>Travel.</summary>
    Public Class mclsRyokou
        Inherits clsMaster.mclsCodeMaster
        Public Sub New()
            MyBase.New("ryokou", True)
        End Sub
    End Class
End Namespace

Namespace clsTehai
    ''' <summary>Arrangements.</summary>
    Public Class mclsTehai
        Inherits clsMaster.mclsCodeMaster
        Public Sub New()
            MyBase.New("tehai", True)
        End Sub
    End Class
End Namespace

Namespace clsAnnai
    ''' <summary>Guides.</summary>
    Public Class mclsAnnai
        Inherits clsMaster.mclsCodeMaster
        Public Sub New()
            MyBase.New("annai", True)
        End Sub
    End Class
End Namespace

Namespace clsTenjyo
    Public Class mclsTenjyo
        Inherits clsMaster.mclsCodeMaster
        Public Sub New()
            MyBase.New("tenjyo", False)
        End Sub
    End Class
End Namespace

Namespace clsRyouri
    ''' <summary>Cuisine.</summary>
    Public Class mclsRyouri
        Inherits clsMaster.mclsCodeMaster
        Public Sub New()
            MyBase.New("ryouri", False)
        End Sub
    End Class
End Namespace

Namespace clsHotel
    Public Class mclsHotel
        Inherits clsMaster.mclsCodeMaster
        Public Sub New()
            MyBase.New("hotel", False)
        End Sub
    End Class
End Namespace

Namespace clsBUS
    Public Class mclsBUS
        Inherits clsMaster.mclsCodeMaster
        Public Sub New()
            MyBase.New("bus", False)
        End Sub
    End Class
End Namespace
