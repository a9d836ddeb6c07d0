' Renders a lit green sphere in a Viewport3D and rebuilds the scene whenever the control's size
' changes. UpdateSphere clears the scene, adds one directional light, aims a perspective camera
' down the Z axis at the origin and adds the mesh from CreateSphereModel. Camera distance and
' radius both scale with the smaller control dimension, so the sphere keeps its on-screen
' proportion. The constructor and the SizeChanged handler are the only callers.
Imports System.Windows.Media.Media3D
Imports System.Windows.Media
Imports System.Windows.Controls

Public Class SefirotMatrix
    Public Sub New()
        Me.InitializeComponent()
        UpdateSphere()
    End Sub

    Private Sub UpdateSphere()
        Me.viewport.Children.Clear()

        Dim lightModel3D = New ModelVisual3D()
        lightModel3D.Content = New Media3D.DirectionalLight(Colors.White, New Media3D.Vector3D(-1, -1, -2))
        Me.viewport.Children.Add(lightModel3D)

        ' For a 500 by 400 control, Eye is 4 and radius is 1.6, so the camera always sits 2.5
        ' radii from the sphere's centre.
        Dim Eye = Math.Min(Me.ActualWidth, Me.ActualHeight) / 100
        Me.viewport.Camera =
                New Media3D.PerspectiveCamera(New Media3D.Point3D(0, 0, Eye), New Media3D.Vector3D(0, 0, -Eye),
                                              New Media3D.Vector3D(0, 1, 0), 60)

        Dim radius = Math.Min(Me.ActualWidth, Me.ActualHeight) / 250
        Dim modelVisual3D = CreateSphereModel(radius, 32, 32, Brushes.LimeGreen)
        Me.viewport.Children.Add(modelVisual3D)
    End Sub

    Private Function CreateSphereModel(ByVal radius As Double, ByVal segments As Integer, ByVal rings As Integer, ByVal _
                                       brush As Brush) As ModelVisual3D
        Dim positions = New Point3DCollection()
        Dim indices = New Int32Collection()
        ' Builds a (rings+1) by (segments+1) vertex grid whose last column repeats the first at
        ' theta 2π, giving 33 by 33 = 1089 points here.
        For Slice As Integer = 0 To rings
            Dim phi As Double = Math.PI * Slice / rings
            Dim z As Double = radius * Math.Cos(phi)
            Dim rh As Double = radius * Math.Sin(phi)

            For Segment As Integer = 0 To segments
                Dim theta As Double = (2 * Math.PI * Segment) / segments
                Dim x As Double = rh * Math.Cos(theta)
                Dim y As Double = rh * Math.Sin(theta)
                ' Y and Z are swapped so the poles lie on the Y axis, which is the camera's up
                ' direction.
                positions.Add(New Point3D(x, z, y))
            Next
        Next

        For Slice As Integer = 0 To rings - 1
            For Segment As Integer = 0 To segments - 1
                ' Each row holds segments+1 vertices, so the vertex one ring further on is exactly
                ' one row stride ahead.
                Dim bottomLeft As Integer = Slice * (segments + 1) + Segment
                Dim topLeft As Integer = bottomLeft + segments + 1
                Dim bottomRight As Integer = bottomLeft + 1
                Dim topRight As Integer = topLeft + 1

                indices.Add(bottomLeft)
                indices.Add(topLeft)
                indices.Add(bottomRight)
                indices.Add(bottomRight)
                indices.Add(topLeft)
                indices.Add(topRight)
            Next
        Next

        Dim mesh As MeshGeometry3D = New MeshGeometry3D() With {.Positions = positions, .TriangleIndices = indices}
        Dim materials As DiffuseMaterial = New DiffuseMaterial(brush)
        Dim model As GeometryModel3D = New GeometryModel3D(mesh, materials)
        Dim visual3D As ModelVisual3D = New ModelVisual3D()
        visual3D.Content = model
        Return visual3D
    End Function

    Private Sub SefirotMatrix_SizeChanged(ByVal sender As System.Object, ByVal e As System.Windows.SizeChangedEventArgs) _
        Handles Me.SizeChanged
        UpdateSphere()
    End Sub
End Class
