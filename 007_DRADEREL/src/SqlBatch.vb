''' <summary>
''' SQL text with the values it takes as parameters. Format fills a DRADERELQueries template the
''' way String.Format does, except that each @pN marker becomes a parameter carrying the Nth value;
''' + and &amp; join batches (and text) in order. TPLUSPLUS.DB.ExecuteNonQuery and
''' ClsCommon.ExecNonQueryTran run one; as a String it is the text alone.
''' </summary>
Public Class SqlBatch

    Private Shared mCount As Integer
    Private ReadOnly mText As New System.Text.StringBuilder
    Private ReadOnly mParameters As New Dictionary(Of String, Object)

    Public ReadOnly Property Text() As String
        Get
            Return mText.ToString()
        End Get
    End Property

    Public ReadOnly Property Parameters() As Dictionary(Of String, Object)
        Get
            Return mParameters
        End Get
    End Property

    ''' <summary>
    ''' The template with @p0..@pN bound to values(0)..values(N), each under a name of its own so
    ''' that joined statements never share one. An unset date and Nothing go as NULL, an enum as
    ''' its number.
    ''' </summary>
    Public Shared Function Format(ByVal template As String, ByVal ParamArray values() As Object) As SqlBatch
        Dim batch As New SqlBatch
        batch.mText.Append(System.Text.RegularExpressions.Regex.Replace(template, "@p(\d+)\b",
            Function(m)
                Dim name As String = "@v" & System.Threading.Interlocked.Increment(mCount).ToString(Globalization.CultureInfo.InvariantCulture)
                Dim value As Object = values(CInt(m.Groups(1).Value))
                If TypeOf value Is Date AndAlso CDate(value) = Date.MinValue Then value = Nothing
                If TypeOf value Is [Enum] Then value = Convert.ToInt32(value)
                batch.mParameters(name) = value
                Return name
            End Function))
        Return batch
    End Function

    Public Shared Operator +(ByVal batch As SqlBatch, ByVal text As String) As SqlBatch
        batch.mText.Append(text)
        Return batch
    End Operator

    Public Shared Operator +(ByVal batch As SqlBatch, ByVal other As SqlBatch) As SqlBatch
        batch.mText.Append(other.mText.ToString())
        For Each p As KeyValuePair(Of String, Object) In other.mParameters
            batch.mParameters(p.Key) = p.Value
        Next
        Return batch
    End Operator

    Public Shared Operator &(ByVal batch As SqlBatch, ByVal other As SqlBatch) As SqlBatch
        Return batch + other
    End Operator

    Public Shared Narrowing Operator CType(ByVal batch As SqlBatch) As String
        Return batch.Text
    End Operator

End Class
