''' <summary>
''' Shows definitions of the map projection parameters as one block of text, built from a fixed
''' shared list when the form is constructed; closing is the only action and returns nothing to the
''' caller.
''' </summary>
Public Class frmPlanarParamsDef
    ''' <summary>
    ''' One line per parameter that frmPlanarParams may ask for, in the order of its parameter array.
    ''' </summary>
    Private Shared ReadOnly sDefs() As String = { _
        "Standard Parallel: line of constant latitude at which the surface of the Earth and the plane or developable surface intersect.", _
        "Longitude of Central Meridian: the line of longitude at the center of a map projection, generally used as the basis for constructing the projection.", _
        "Latitude of Projection Origin: latitude chosen as the origin of rectangular coordinates for a map projection.", _
        "False Easting: the value added to all x values in the rectangular coordinates of a map projection, often to avoid negative numbers; in planar distance units.", _
        "False Northing: the value added to all y values in the rectangular coordinates of a map projection, often to avoid negative numbers; in planar distance units.", _
        "Scale Factor at Equator: a multiplier for reducing a distance measured on the map to the actual distance along the equator.", _
        "Height of Perspective Point Above Surface: height of the viewpoint above the Earth, in meters.", _
        "Longitude of Projection Center: longitude of the point of projection for azimuthal projections.", _
        "Latitude of Projection Center: latitude of the point of projection for azimuthal projections.", _
        "Scale Factor at Center Line: a multiplier for reducing a distance measured on the map to the actual distance along the center line.", _
        "Oblique Line Azimuth: the center line of an Oblique Mercator projection given by the projection origin and an azimuth. Azimuth Angle: angle measured clockwise from north, in degrees. Azimuth Measure Point Longitude: longitude of the projection origin.", _
        "Oblique Line Point: the center line of an Oblique Mercator projection given by two points near the limits of the mapped region. Oblique Line Latitude and Longitude: latitude and longitude of each point.", _
        "Straight Vertical Longitude from Pole: longitude to be oriented straight up from the North or South Pole.", _
        "Scale Factor at Projection Origin: a multiplier for reducing a distance measured on the map to the actual distance at the projection origin.", _
        "Landsat Number: number of the Landsat satellite.", _
        "Path Number: number of the orbit of the Landsat satellite.", _
        "Scale Factor at Central Meridian: a multiplier for reducing a distance measured on the map to the actual distance along the central meridian.", _
        "UTM Zone Number: 1 to 60 in the northern hemisphere, -60 to -1 in the southern hemisphere.", _
        "UPS Zone Identifier: A, B, Y or Z.", _
        "SPCS Zone Identifier: the four-digit State Plane Coordinate System zone code.", _
        "ARC System Zone Identifier: the ARC Coordinate System zone, 1 to 18.", _
        "Other System Description: a full description of a projection or grid system that has no parameters of its own here."}

    ''' <summary>
    ''' The list is Shared and never changes, so every new instance shows the same text.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Two line breaks between entries leave one blank line between definitions: entries A and
        ' B become A, CRLF, CRLF, B, and the last entry gets no trailing break. This must follow
        ' InitializeComponent, which creates txtDefs.
        txtDefs.Text = String.Join(vbCrLf & vbCrLf, sDefs)
    End Sub

    ''' <summary>
    ''' No result or flag is set, so the caller has nothing to read back after the form closes.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
