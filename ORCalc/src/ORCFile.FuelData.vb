' Reads benchmark figures from the shared CIP XML document to split a default value into dependant
' and non-dependant shares, and holds fuel figures as a list of id/name/value records.
' ListFuelData owns a list of SingleFuelData items and answers lookups by scanning them in
' insertion order, returning the first match.
Imports System.Xml

Partial Friend Class ORCFile

    ''' <summary>
    ''' All three figures come from the Benchmark whose Name equals MainBenchmark, and both branches
    ''' share the ratio typFossil/typTotal, so the two results always add up to that ratio. For
    ''' example, pct 0.4, fossil 30 and total 60 give 0.2 when dependant and 0.3 otherwise. A
    ''' typTotal of zero throws DivideByZeroException.
    ''' </summary>
    Public Function GetCatDefaultDDValue(ByVal IsDependant As Boolean) As Decimal
        Dim theDoc As XmlDocument = SV.CIPXMLDoc
        Dim nsMgr As XmlNamespaceManager = XML_Functions.SetupNameSpaces(theDoc, "CIP", "http://www.est.org.uk/epc/estcrV1/CIP")
        ' The paths on the next lines are relative to this Benchmarks node.
        Dim benchNode As XmlNode = theDoc.SelectSingleNode("//CIP:Benchmarks", nsMgr)
        Dim pctFossil As Decimal = CDec(XML_Functions.getNodeText("CIP:Benchmark[CIP:Name='" & MainBenchmark & "']/CIP:PercentOfFossilThermalBenchmarkProRatedToIndex", benchNode, nsMgr))
        Dim typFossil As Decimal = CDec(XML_Functions.getNodeText("CIP:Benchmark[CIP:Name='" & MainBenchmark & "']/CIP:TypicalFossilThermalCO2Density", benchNode, nsMgr))
        Dim typTotal As Decimal = CDec(XML_Functions.getNodeText("CIP:Benchmark[CIP:Name='" & MainBenchmark & "']/CIP:TypicalTotalCO2Density", benchNode, nsMgr))
        If IsDependant Then
            Return pctFossil * (typFossil / typTotal)
        Else
            Return (1 - pctFossil) * (typFossil / typTotal)
        End If
    End Function

    Public Class ListFuelData
        Private m_coll As List(Of ORCFile.SingleFuelData)

        ''' <summary>
        ''' Default property, so list(i) reads or writes the value of the i-th record directly. An
        ''' index outside 0 to Count-1 throws from the underlying List.
        ''' </summary>
        Default Public Property cValue(ByVal index As Integer) As Decimal?
            Get
                Return Item(index).value
            End Get
            Set(ByVal value As Decimal?)
                Item(index).value = value
            End Set
        End Property

        Public Sub New()
            m_coll = New List(Of ORCFile.SingleFuelData)
        End Sub

        Public Sub Add(ByVal s As ORCFile.SingleFuelData)
            m_coll.Add(s)
        End Sub

        Public Function Item(ByVal i As Integer) As ORCFile.SingleFuelData
            Return m_coll(i)
        End Function

        ''' <summary>
        ''' Returns Nothing when no record has this id.
        ''' </summary>
        Public Function FindNamefromID(ByVal id As Integer) As String
            For i As Integer = 0 To m_coll.Count - 1
                If m_coll(i).id = id Then Return m_coll(i).name
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Returns 0 when no name matches, so a record whose id is really 0 cannot be told apart
        ''' from a miss.
        ''' </summary>
        Public Function FindIDfromName(ByVal name As String) As Integer
            For i As Integer = 0 To m_coll.Count - 1
                If m_coll(i).name = name Then Return m_coll(i).id
            Next
            Return 0
        End Function

        ''' <summary>
        ''' Nothing here means either that no id matched or that the matching record holds no value.
        ''' </summary>
        Public Function FindValuefromID(ByVal id As Integer) As Decimal?
            For i As Integer = 0 To m_coll.Count - 1
                If m_coll(i).id = id Then Return m_coll(i).value
            Next
            Return Nothing
        End Function

        Public Function FindValuefromName(ByVal name As String) As Decimal?
            For i As Integer = 0 To m_coll.Count - 1
                If m_coll(i).name = name Then Return m_coll(i).value
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Averages only records that hold a value. For example, 2, Nothing and 4 give 6/2 = 3. An
        ''' empty list or one with all values Nothing gives 0.
        ''' </summary>
        Public ReadOnly Property Average() As Decimal
            Get
                Dim result As Decimal
                Dim total As Decimal = 0
                Dim cnt As Integer = 0
                For i As Integer = 0 To m_coll.Count - 1
                    If m_coll(i).value.HasValue Then
                        ' Adding a Decimal? yields a Decimal?, so CDec turns the sum back into
                        ' Decimal.
                        total = CDec(total + m_coll(i).value)
                        cnt += 1
                    End If
                Next
                If cnt > 0 Then
                    result = total / cnt
                Else
                    result = 0
                End If
                Return result
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return m_coll.Count
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Plain holder for one fuel's id, name and optional value.
    ''' </summary>
    Public Class SingleFuelData
        Private _id As Integer
        Private _name As String
        Private _value As Decimal?

        Public Sub New(ByVal Theid As Integer, ByVal TheName As String, ByVal TheValue As Decimal?)
            _id = Theid
            _name = TheName
            _value = TheValue
        End Sub

        Public Property id() As Integer
            Get
                Return _id
            End Get
            Set(ByVal value As Integer)
                _id = value
            End Set
        End Property

        Public Property name() As String
            Get
                Return _name
            End Get
            Set(ByVal value As String)
                _name = value
            End Set
        End Property

        Public Property value() As Decimal?
            Get
                Return _value
            End Get
            Set(ByVal value As Decimal?)
                _value = value
            End Set
        End Property
    End Class

End Class
