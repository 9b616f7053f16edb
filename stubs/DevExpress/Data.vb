' Stand-in for DevExpress.Data (ColumnSortOrder, UnboundColumnType), DevExpress.Data.Filtering
' (CriteriaOperator: a row filter) and DevExpress.Utils.FormatInfo / FormatType (a column's DisplayFormat).

Namespace DevExpress.Data
    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum

    Public Enum UnboundColumnType
        Bound
        [Integer]
        [Decimal]
        DateTime
        [String]
        [Boolean]
        [Object]
    End Enum
End Namespace

Namespace DevExpress.Data.Filtering
    ''' <summary>
    ''' A filter in the criteria syntax the program writes: fields as [name] or name, 'text' (with ''),
    ''' numbers, True/False/Null and ? values; = == &lt;&gt; != &lt; &gt; &lt;= &gt;=; Not, And, Or; brackets.
    ''' Tokens are kept and the expression is evaluated per row.
    ''' </summary>
    Public Class CriteriaOperator
        Private ReadOnly text As String
        Private ReadOnly toks As New List(Of String) ' "F"+field, "V"+index into vals, "O"+operator or word
        Private ReadOnly vals As New List(Of Object)
        Private pos As Integer
        Private Shared ReadOnly Comparisons() As String = {"O=", "O==", "O<>", "O!=", "O<", "O>", "O<=", "O>="}
        Private field As Func(Of String, Object)

        ''' <summary>
        ''' Only fields, literals, ? values, comparisons, Not, And, Or and brackets are understood,
        ''' and this one class is returned; DevExpress's Parse also handles functions such as IsNull
        ''' and Contains and operators such as In, Between and Like, and returns a tree of operator
        ''' subclasses.
        ''' </summary>
        Public Shared Function Parse(criteria As String, ParamArray values() As Object) As CriteriaOperator
            Return New CriteriaOperator(criteria, values)
        End Function

        Private Sub New(s As String, values() As Object)
            text = s
            Dim i = 0, q = 0
            While i < s.Length
                Dim c = s(i), j = i + 1
                If Char.IsWhiteSpace(c) Then
                ElseIf c = "["c Then
                    j = s.IndexOf("]"c, i) + 1
                    toks.Add("F" & s.Substring(i + 1, j - i - 2))
                ElseIf c = "'"c Then
                    Dim sb As New System.Text.StringBuilder
                    While j < s.Length AndAlso Not (s(j) = "'"c AndAlso Not (j + 1 < s.Length AndAlso s(j + 1) = "'"c))
                        sb.Append(s(j))
                        j += If(s(j) = "'"c, 2, 1)
                    End While
                    j += 1
                    AddValue(sb.ToString())
                ElseIf c = "?"c Then
                    AddValue(values(q))
                    q += 1
                ElseIf Char.IsDigit(c) Then
                    While j < s.Length AndAlso (Char.IsDigit(s(j)) OrElse s(j) = "."c) : j += 1 : End While
                    Dim n = s.Substring(i, j - i)
                    AddValue(If(n.Contains("."), CObj(Decimal.Parse(n, Globalization.CultureInfo.InvariantCulture)), CObj(Long.Parse(n))))
                ElseIf "<>=!".IndexOf(c) >= 0 Then
                    While j < s.Length AndAlso "<>=".IndexOf(s(j)) >= 0 : j += 1 : End While
                    toks.Add("O" & s.Substring(i, j - i))
                ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                    While j < s.Length AndAlso (Char.IsLetterOrDigit(s(j)) OrElse s(j) = "_"c OrElse s(j) = "."c) : j += 1 : End While
                    Dim w = s.Substring(i, j - i)
                    Select Case w.ToLowerInvariant()
                        Case "and", "or", "not" : toks.Add("O" & w.ToLowerInvariant())
                        Case "true", "false" : AddValue(Boolean.Parse(w))
                        Case "null" : AddValue(Nothing)
                        Case Else : toks.Add("F" & w)
                    End Select
                Else
                    toks.Add("O" & c)
                End If
                i = j
            End While
        End Sub

        Private Sub AddValue(v As Object)
            toks.Add("V" & vals.Count)
            vals.Add(v)
        End Sub

        ''' <summary>
        ''' Gives back the criteria text exactly as it was passed, where DevExpress writes the
        ''' parsed criteria out in its own normalised form.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return text
        End Function

        ''' <summary>Whether a row passes; getField gives the row's value of a field.</summary>
        Friend Function Fit(getField As Func(Of String, Object)) As Boolean
            field = getField
            pos = 0
            Return OrExpr()
        End Function

        Private Function Peek() As String
            Return If(pos < toks.Count, toks(pos), "")
        End Function

        Private Function OrExpr() As Boolean
            Dim r = AndExpr()
            While Peek() = "Oor"
                pos += 1
                r = AndExpr() Or r
            End While
            Return r
        End Function

        Private Function AndExpr() As Boolean
            Dim r = NotExpr()
            While Peek() = "Oand"
                pos += 1
                r = NotExpr() And r
            End While
            Return r
        End Function

        Private Function NotExpr() As Boolean
            If Peek() = "Onot" Then
                pos += 1
                Return Not NotExpr()
            End If
            Dim a = Operand(), op = Peek()
            If Array.IndexOf(Comparisons, op) < 0 Then Return CBool(a)
            pos += 1
            Dim b = Operand()
            If a Is Nothing OrElse a Is DBNull.Value OrElse b Is Nothing OrElse b Is DBNull.Value Then Return False
            Dim c = Compare(a, b)
            Select Case op
                Case "O=", "O==" : Return c = 0
                Case "O<>", "O!=" : Return c <> 0
                Case "O<" : Return c < 0
                Case "O>" : Return c > 0
                Case "O<=" : Return c <= 0
                Case Else : Return c >= 0
            End Select
        End Function

        Private Function Operand() As Object
            Dim t = Peek()
            pos += 1
            If t = "O(" Then
                Dim r = OrExpr()
                pos += 1
                Return r
            End If
            If t.StartsWith("F") Then Return field(t.Substring(1))
            Return vals(CInt(t.Substring(1)))
        End Function

        ''' <summary>Orders two values: nulls first, then as dates, booleans or numbers when either is one, else as text.</summary>
        Friend Shared Function Compare(a As Object, b As Object) As Integer
            Dim na = a Is Nothing OrElse a Is DBNull.Value, nb = b Is Nothing OrElse b Is DBNull.Value
            If na OrElse nb Then Return If(na, 0, 1) - If(nb, 0, 1)
            Try
                If TypeOf a Is Date OrElse TypeOf b Is Date Then Return CDate(a).CompareTo(CDate(b))
                If TypeOf a Is Boolean OrElse TypeOf b Is Boolean Then Return CBool(a).CompareTo(CBool(b))
                If IsNumber(a) OrElse IsNumber(b) Then Return CDec(a).CompareTo(CDec(b))
            Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
            End Try
            Return String.Compare(CStr(a), CStr(b), StringComparison.CurrentCulture)
        End Function

        Private Shared Function IsNumber(v As Object) As Boolean
            Dim c = Type.GetTypeCode(v.GetType())
            Return c >= TypeCode.SByte AndAlso c <= TypeCode.Decimal
        End Function
    End Class
End Namespace

Namespace DevExpress.Utils
    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""

        ''' <summary>The text a cell shows: FormatString applied when a FormatType is set; dates otherwise as short dates.</summary>
        Public Function GetDisplayText(v As Object) As String
            If v Is Nothing OrElse v Is DBNull.Value Then Return ""
            Dim f = TryCast(v, IFormattable)
            If f IsNot Nothing AndAlso FormatType <> FormatType.None AndAlso FormatString <> "" Then
                Return If(FormatString.Contains("{"), String.Format(FormatString, v), f.ToString(FormatString, Nothing))
            End If
            If TypeOf v Is Date Then Return CDate(v).ToString("d")
            Return v.ToString()
        End Function
    End Class
End Namespace
