Imports System.IO
Imports System.Xml

Public Class SharedVar

    Public meForm As MyForm = Nothing
    Public CalculationTool As String

    'these store settings for the proxy
    Public Structure WebConnectionSettings
        Public iProxyMode As Integer
        Public BypassLocalProxy As Boolean
        Public host As String
        Public port As Integer

        Public username As String
        Public password As String
        Public UserAgent As String

    End Structure

    Public WebCS As WebConnectionSettings

    Public SV_ConversionFactors(0 To 11) As Decimal?

    Sub New()

        '
        'read the CIP data into class level variables for speed
        '
        Try
            ' If the CIP file cannot be loaded, the object is still built and every conversion
            ' factor stays Nothing.
            GetCIPFuelData()
        Catch ex As Exception
            'do nithing for now

        End Try


    End Sub

    Public Sub ReloadCIP()
        '
        'Reloads the CIP from the file
        '
        GetCIPFuelData()

    End Sub
    Public Sub RemoveCIP()
        '
        'Remove the CIP from the file but not the conversion facors
        '
        mCIPXMLDoc = Nothing

    End Sub

    Public Sub GetCIPFuelData()
        '
        'Load the Carbon Intensity data ueful for speed
        '
        Dim theFuelTypes() As String = New String() {"Electricity", "Natural Gas", "LPG", "Biogas", "Oil", "Coal", "Anthracite",
                                                     "Smokeless Fuel", "Biomass", "Other", "District Heating", "District Cooling"}

        '
        'or there is an incomplete CIPS file or the structure has changed, but store things linking to their position in the enum (i.e. base 0)
        '

        For i = 0 To 11
            ' The first access loads the file and throws if it cannot.
            Dim theDoc As XmlDocument = CIPXMLDoc
            Dim nsMgr As XmlNamespaceManager = XML_Functions.SetupNameSpaces(theDoc, "CIP", "http://www.est.org.uk/epc/estcrV1/CIP")
            Dim thetxt As String = XML_Functions.getNodeText("//CIP:CarbonIntensities/CIP:CarbonIntensity[CIP:Fuel='" & theFuelTypes(i) & "']/CIP:Value", theDoc, nsMgr)
            ' A fuel missing from the file gives Nothing, not zero.
            If thetxt <> "" Then
                SV_ConversionFactors(i) = CDec(thetxt)
            Else
                SV_ConversionFactors(i) = Nothing
            End If

        Next

    End Sub

    Private mRecommendationXMLDoc As XmlDocument = Nothing

    Public ReadOnly Property RecommendationXMLDoc() As XmlDocument
        Get

            ' Loaded once and cached for the life of this object.
            If mRecommendationXMLDoc Is Nothing Then
                'Load the BenchMark lib
                Dim BMFile As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "Databases\Recommendations.rxml")
                If File.Exists(BMFile) Then
                    mRecommendationXMLDoc = New XmlDocument
                    mRecommendationXMLDoc.Load(BMFile)
                Else
                    Throw New Exception("The Recommendations XML file cannot be located")
                End If

            End If

            Return mRecommendationXMLDoc
        End Get
    End Property


    Private mCIPXMLDoc As XmlDocument = Nothing

    Public ReadOnly Property CIPXMLDoc() As XmlDocument
        Get

            If mCIPXMLDoc Is Nothing Then
                'Load the CIP
                Dim CIP_file As String = My.Settings.storedCIPstr
                ' Anything not ending in xml clears the stored path, so later reads keep failing
                ' until a new path is saved.
                If UCase(Right(My.Settings.storedCIPstr, 3)) = UCase("xml") And File.Exists(CIP_file) Then
                    mCIPXMLDoc = New XmlDocument
                    mCIPXMLDoc.Load(CIP_file)
                Else
                    My.Settings.storedCIPstr = ""
                    Throw New Exception("The CIPS XML file cannot be located")
                End If
            End If

            Return mCIPXMLDoc
        End Get
    End Property

End Class
