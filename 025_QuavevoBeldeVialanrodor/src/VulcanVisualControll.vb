Imports System.Windows.Controls
Imports System.Windows.Media.Media3D
Imports System.Windows.Media
Imports System.Windows.Media.Animation

Public Class VulcanVisualControll
    Inherits System.Windows.Controls.UserControl

    Private viewport As Viewport3D
    Private modelGroup As Model3DGroup

    ' Initializes the UserControl.
    Public Sub New()

        ' Set the UserControl's Content to be a new Viewport3D which
        ' defines a 3D scene.
        Me.viewport = New Viewport3D
        Me.Content = Me.viewport

        ' Define a camera for the 3D scene.
        Dim camera As PerspectiveCamera = New PerspectiveCamera()
        ' The look direction is parallel to (0,-10,-20), so the camera aims at the origin, the
        ' centre of the volcano's base.
        camera.Position = New Point3D(0, 10, 20)
        camera.LookDirection = New Vector3D(0, -0.5, -1)
        Me.viewport.Camera = camera

        ' Define two models (a volcano and a disk of "lava") that will appear
        ' as part of the scene.
        Me.modelGroup = New Model3DGroup
        ' The dim ambient light keeps faces turned away from the directional light from rendering
        ' black.
        Me.modelGroup.Children.Add(New AmbientLight(Colors.DimGray))
        Me.modelGroup.Children.Add(New DirectionalLight(Colors.White, New Vector3D(-1, -1, -1)))

        ' Define a mesh for the volcano.
        Dim volcanoMesh As New MeshGeometry3D()
        Me.CreateVolcanoMesh(volcanoMesh)
        Dim rock As GeometryModel3D = New GeometryModel3D(volcanoMesh, New DiffuseMaterial(Brushes.Gray))
        Me.modelGroup.Children.Add(rock)

        ' Define a disk on top to use as a laval lake.
        Dim diskMesh As New MeshGeometry3D
        Me.CreateLavaDisk(diskMesh)
        Dim lavaBrush As New SolidColorBrush(Colors.OrangeRed)
        Dim lavaMaterial As DiffuseMaterial = New DiffuseMaterial(lavaBrush)
        Dim lava As New GeometryModel3D(diskMesh, lavaMaterial)
        Me.modelGroup.Children.Add(lava)

        ' Animate the "lava" to shift from red to yellow.
        Dim lavaFlow As New ColorAnimation(Colors.DarkRed, Colors.Yellow, New System.Windows.Duration(TimeSpan.FromSeconds(1.5)))
        ' With AutoReverse one cycle runs red to yellow and back, 3 seconds in all, and repeats
        ' forever.
        lavaFlow.AutoReverse = True
        lavaFlow.RepeatBehavior = RepeatBehavior.Forever
        lavaBrush.BeginAnimation(SolidColorBrush.ColorProperty, lavaFlow)

        ' The ModelVisual3D enables the 3D model to be displayed within the viewport.
        Dim model As ModelVisual3D = New ModelVisual3D()
        model.Content = Me.modelGroup
        Me.viewport.Children.Add(model)

    End Sub

    ' Adds points to a mesh in order to create a volcano-like shape.
    Private Sub CreateVolcanoMesh(ByVal mesh As MeshGeometry3D)

        ' The volcano consists of pairs of points arranged in a circle.
        ' The first point in the pair is at ground level, and the second is slightly
        ' towards the center of the circle and elevated, in order to create a cone.
        Dim i As Integer = 0

        ' Steps of 20 degrees from 0 to 360 inclusive give 19 pairs, or 38 points, and the pair at
        ' 360 repeats the pair at 0 so the ring closes.
        Do
            Dim angle As Double = (i * Math.PI) / 180

            Dim nextX As Double = Math.Cos(angle)
            Dim nextZ As Double = Math.Sin(angle)

            ' Bottom of the volcano
            mesh.Positions.Add(New Point3D(nextX * 6, 0, nextZ * 6))

            ' Top of the volcano
            mesh.Positions.Add(New Point3D(nextX * 1.5, 8, nextZ * 1.5))

            i = i + 20
        Loop While i <= 360

        ' Join each pair to the next pair with two triangles facing outward.
        For j As Integer = 0 To mesh.Positions.Count - 4 Step 2
            mesh.TriangleIndices.Add(j)
            mesh.TriangleIndices.Add(j + 1)
            mesh.TriangleIndices.Add(j + 2)
            mesh.TriangleIndices.Add(j + 1)
            mesh.TriangleIndices.Add(j + 3)
            mesh.TriangleIndices.Add(j + 2)
        Next

    End Sub

    ' Adds the center point and a ring of points of the "lava" disk to a mesh, joined by triangles.
    Private Sub CreateLavaDisk(ByVal mesh As MeshGeometry3D)
        ' At height 7.8 the lava sits just below the rim at 8, inside the top ring of radius 1.5.
        mesh.Positions.Add(New Point3D(0, 7.8, 0))
        For i As Integer = 0 To 360 Step 20
            mesh.Positions.Add(New Point3D(Math.Cos(i * Math.PI / 180) * 1.5, 7.8, Math.Sin(i * Math.PI / 180) * 1.5))
            If i > 0 Then
                mesh.TriangleIndices.Add(0)
                mesh.TriangleIndices.Add(mesh.Positions.Count - 1)
                mesh.TriangleIndices.Add(mesh.Positions.Count - 2)
            End If
        Next
    End Sub

End Class
