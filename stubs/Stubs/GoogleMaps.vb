' Replacement for the Google Maps client library (no registry serves it): the members that
' Settings_Location_Form calls. GetResponse asks the geocoding web service and maps its JSON
' answer; StaticMap.ToUri builds the static map's address from its properties.
Imports Newtonsoft.Json.Linq

Namespace Google.Api.Maps.Service

    Public Enum ServiceResponseStatus
        Unknown = 0
        Ok = 1
        InvalidRequest = 2
        ZeroResults = 3
        OverQueryLimit = 4
        RequestDenied = 5
    End Enum

    Friend Module Query
        Function Pair(ByVal name As String, ByVal value As String) As String
            Return name & "=" & Uri.EscapeDataString(If(value, ""))
        End Function
    End Module

End Namespace

Namespace Google.Api.Maps.Service.Geocoding

    Public Class GeocodingRequest
        Public Property Address As String
        Public Property Sensor As String

        Friend Function ToUri() As Uri
            Return New Uri("https://maps.googleapis.com/maps/api/geocode/json?" & Pair("address", Address) & "&" & Pair("sensor", Sensor))
        End Function
    End Class

    Public Class GeocodingResponse
        Public Property Status As ServiceResponseStatus
        Public Property Results As GeocodingResult()
    End Class

    Public Class GeocodingResult
        Public Property Components As AddressComponent()
        Public Property Geometry As Geometry
    End Class

    Public Class AddressComponent
        Public Property LongName As String
        Public Property ShortName As String
    End Class

    Public Class Geometry
        Public Property Location As GeographicPosition
    End Class

    Public Class GeographicPosition
        Public Property Latitude As Decimal
        Public Property Longitude As Decimal
    End Class

    Public NotInheritable Class GeocodingService
        Private Sub New()
        End Sub

        Public Shared Function GetResponse(ByVal request As GeocodingRequest) As GeocodingResponse
            Using client As New Net.WebClient()
                client.Encoding = Text.Encoding.UTF8
                Return Parse(client.DownloadString(request.ToUri()))
            End Using
        End Function

        ''' <summary>Maps the service's answer: "OK" to Ok, "ZERO_RESULTS" to ZeroResults, and so on.</summary>
        Friend Shared Function Parse(ByVal json As String) As GeocodingResponse
            Dim answer As JObject = JObject.Parse(json)
            Dim status As ServiceResponseStatus = ServiceResponseStatus.Unknown
            [Enum].TryParse(CStr(answer("status")).Replace("_", ""), True, status)
            Dim results As New List(Of GeocodingResult)
            For Each item As JToken In If(answer("results"), New JArray())
                Dim components As New List(Of AddressComponent)
                For Each part As JToken In item("address_components")
                    components.Add(New AddressComponent With {.LongName = CStr(part("long_name")), .ShortName = CStr(part("short_name"))})
                Next
                Dim location As JToken = item("geometry")("location")
                results.Add(New GeocodingResult With {
                    .Components = components.ToArray(),
                    .Geometry = New Geometry With {.Location = New GeographicPosition With {.Latitude = CDec(location("lat")), .Longitude = CDec(location("lng"))}}})
            Next
            Return New GeocodingResponse With {.Status = status, .Results = results.ToArray()}
        End Function
    End Class

End Namespace

Namespace Google.Api.Maps.Service.StaticMaps

    Public Class StaticMap
        Public Property Center As String
        Public Property Zoom As String
        Public Property Size As String
        Public Property Markers As String
        Public Property Path As String
        Public Property MapType As String
        Public Property Sensor As String

        Public Function ToUri() As Uri
            Return New Uri("https://maps.googleapis.com/maps/api/staticmap?" & String.Join("&",
                Pair("center", Center), Pair("zoom", Zoom), Pair("size", Size), Pair("markers", Markers),
                Pair("path", Path), Pair("maptype", If(MapType, "").ToLowerInvariant()), Pair("sensor", Sensor)))
        End Function
    End Class

End Namespace
