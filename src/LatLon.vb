''' <summary>
''' A place's coordinates in decimal degrees, as Form17.GetLatLonFromIP reads them.
''' </summary>
Public Class LatLon
    Public Latitud As Double
    Public Longitud As Double
End Class
