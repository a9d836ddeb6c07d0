' Builds a unit cube out of colored squares in WPF 3D and animates it. Cube_Click gets each of the
' six faces from Paint3DRectangle as its own mesh with one solid-color material, groups them and
' adds the result to mainViewport. The fields RotationX, RotationY, RotationZ and TranslateZ are
' created once per control and shared: the cube's transform refers to them and the button handlers
' animate them, so an animation only shows on a cube after Cube_Click has run. Each Cube_Click
' call adds another cube that refers to the same four objects, so all cubes move together.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Media
Imports System.Windows.Media.Imaging
Imports System.Windows.Media.Media3D
Imports System.Windows.Media.Animation


''' <summary>
''' Interaction logic for WareHouseXDCube.xaml
''' </summary>
Partial Public Class WareHouseXDCube
    Inherits UserControl

    ' Rotations and translation applied to the 3D object
    Private RotationX As New AxisAngleRotation3D(New Vector3D(1,0,0),0)
    ''' <summary>
    ''' Each rotation starts at angle 0. The handlers animate only the Angle property, so the axes
    ''' never change.
    ''' </summary>
    Private RotationY As New AxisAngleRotation3D(New Vector3D(0,1,0),0)
    Private RotationZ As New AxisAngleRotation3D(New Vector3D(0,0,1),0)

    ''' <summary>
    ''' OffsetZ starts at 0 and is changed only by the animation in btnTransZ_Click.
    ''' </summary>
    Private TranslateZ As New TranslateTransform3D


    ''' <summary>
    ''' InitializeComponent loads the XAML, which creates mainViewport. No cube exists until
    ''' Cube_Click runs.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
    End Sub

    Sub Cube_Click()

        'Define the corners of the cube
        Dim P0 As New Point3D(-0.5, -0.5, 0.5)
        ' The corners give a cube with edge length 1, centered at the origin. P0 to P3 lie on the
        ' face at z = +0.5 and P4 to P7 on the face at z = -0.5, in matching order, so each Pn and
        ' Pn+4 are joined by an edge.
        Dim P1 As New Point3D(0.5, -0.5, 0.5)
        Dim P2 As New Point3D(0.5, 0.5, 0.5)
        Dim P3 As New Point3D(-0.5, 0.5, 0.5)
        Dim P4 As New Point3D(-0.5, -0.5, -0.5)
        Dim P5 As New Point3D(0.5, -0.5, -0.5)
        Dim P6 As New Point3D(0.5, 0.5, -0.5)
        Dim P7 As New Point3D(-0.5, 0.5, -0.5)

        '' Cube 3D Group
        Dim CubeGroup As New Model3DGroup

        ' Define the position of the textur for each side of the Cub


        Dim PTex0 As New Point(0, 1)
        ' Texture y runs downward, so PTex0 (0,1) is the bottom-left of a brush image and PTex3
        ' (0,0) its top-left. Every face passes them in the same order as its corners.
        Dim PTex1 As New Point(1, 1)
        Dim PTex2 As New Point(1, 0)
        Dim PTex3 As New Point(0, 0)


        'Define the DiffuseMaterial for the sides of the cube
        Dim FrontMaterial As New DiffuseMaterial
        Dim BackMaterial As New DiffuseMaterial
        Dim TopMaterial As New DiffuseMaterial
        Dim LeftMaterial As New DiffuseMaterial
        Dim RightMaterial As New DiffuseMaterial
        Dim BottomMaterial As New DiffuseMaterial

        BottomMaterial.Brush = New SolidColorBrush(Colors.Black)
        LeftMaterial.Brush = New SolidColorBrush(Colors.Blue)
        TopMaterial.Brush = New SolidColorBrush(Colors.Yellow)
        FrontMaterial.Brush = New SolidColorBrush(Colors.Green)
        RightMaterial.Brush = New SolidColorBrush(Colors.White)
        BackMaterial.Brush = New SolidColorBrush(Colors.Red)

        'Assign to the side of our 3D object ..
        Dim Front As New GeometryModel3D
        Dim Back As New GeometryModel3D
        Dim Left As New GeometryModel3D
        Dim Right As New GeometryModel3D
        Dim Top As New GeometryModel3D
        Dim Bottom As New GeometryModel3D

        ' Each face passes its corners counterclockwise as seen from outside. For example, P0, P1,
        ' P2 go (-0.5,-0.5) to (0.5,-0.5) to (0.5,0.5) on the z = +0.5 face, which is
        ' counterclockwise seen from +z. Reversing the order would leave the face drawn only from
        ' inside the cube.
        Front = Paint3DRectangle(P0, P1, P2, P3, PTex0, PTex1, PTex2, PTex3, BackMaterial) 'Front
        Back = Paint3DRectangle(P5, P4, P7, P6, PTex0, PTex1, PTex2, PTex3, LeftMaterial) 'Back
        Left = Paint3DRectangle(P1, P5, P6, P2, PTex0, PTex1, PTex2, PTex3, FrontMaterial) 'left
        Right = Paint3DRectangle(P4, P0, P3, P7, PTex0, PTex1, PTex2, PTex3, TopMaterial) 'Right
        Top = Paint3DRectangle(P3, P2, P6, P7, PTex0, PTex1, PTex2, PTex3, RightMaterial) 'Top
        Bottom = Paint3DRectangle(P4, P5, P1, P0, PTex0, PTex1, PTex2, PTex3, BottomMaterial) 'Bottom

        ' Assign a NewModel3DGroup
        CubeGroup.Children.Add(Front)
        CubeGroup.Children.Add(Back)
        CubeGroup.Children.Add(Left)
        CubeGroup.Children.Add(Right)
        CubeGroup.Children.Add(Top)
        CubeGroup.Children.Add(Bottom)

        ''The last Step convert to a ModelVisual3D and Paint it.

        Dim Cube As New ModelVisual3D
        Cube.Content = CubeGroup

        ' The group applies its children in order: X, then Y, then Z rotation, then the
        ' translation. Each rotation turns about the origin, which is the cube's center. Because
        ' the translation comes last, OffsetZ moves the cube along the viewport's Z axis whatever
        ' its rotation.
        Dim MyTransformation3DGroup As New Transform3DGroup()
        MyTransformation3DGroup.Children.Add(New RotateTransform3D(RotationX))
        MyTransformation3DGroup.Children.Add(New RotateTransform3D(RotationY))
        MyTransformation3DGroup.Children.Add(New RotateTransform3D(RotationZ))
        MyTransformation3DGroup.Children.Add(TranslateZ)
        Cube.Transform = MyTransformation3DGroup

        ' mainViewport is a Viewport3D object defined in XAML.
        mainViewport.Children.Add(Cube)


    End Sub

    Sub btnRotateX_Click()
        ' Create a DoubleAnimation to animate the rotation.
        Dim myRotationAnimation As New DoubleAnimation()
        ' "0:0:4" is 4 seconds. With AutoReverse one iteration goes -180 to 180 and back in 8
        ' seconds. RepeatBehavior(2) runs two iterations, 16 seconds in all. The 0.1 ratios spend
        ' 0.4 seconds speeding up and slowing down in each 4-second pass.
        myRotationAnimation.Duration = TimeSpan.Parse("0:0:4")
        myRotationAnimation.From = -180
        myRotationAnimation.To = 180
        myRotationAnimation.AutoReverse = True
        myRotationAnimation.AccelerationRatio = .1
        myRotationAnimation.DecelerationRatio = .1
        myRotationAnimation.RepeatBehavior = New RepeatBehavior(2)

        ' BeginAnimation replaces any animation already running on Angle, so a new click restarts
        ' from -180. Afterwards the end value -180 is held, leaving the cube turned half way round
        ' rather than back at 0.
        RotationX.BeginAnimation(AxisAngleRotation3D.AngleProperty, myRotationAnimation)
    End Sub

    Sub btnRotateY_Click()
        ' Create a DoubleAnimation to animate the rotation.
        Dim myRotationAnimation As New DoubleAnimation()
        myRotationAnimation.Duration = TimeSpan.Parse("0:0:4")
        myRotationAnimation.From = -180
        myRotationAnimation.To = 180
        myRotationAnimation.AutoReverse = True
        myRotationAnimation.AccelerationRatio = .1
        myRotationAnimation.DecelerationRatio = .1
        myRotationAnimation.RepeatBehavior = New RepeatBehavior(2)

        ' Same timing as btnRotateX_Click, applied to the Y axis.
        RotationY.BeginAnimation(AxisAngleRotation3D.AngleProperty, myRotationAnimation)

    End Sub

    Sub btnRotateZ_Click()
        ' Create a DoubleAnimation to animate the rotation.
        Dim myRotationAnimation As New DoubleAnimation()
        myRotationAnimation.Duration = TimeSpan.Parse("0:0:4")
        myRotationAnimation.From = -180
        myRotationAnimation.To = 180
        myRotationAnimation.AutoReverse = True
        myRotationAnimation.AccelerationRatio = .1
        myRotationAnimation.DecelerationRatio = .1
        myRotationAnimation.RepeatBehavior = New RepeatBehavior(2)

        ' Same timing again, applied to the Z axis.
        RotationZ.BeginAnimation(AxisAngleRotation3D.AngleProperty, myRotationAnimation)

    End Sub

    Sub btnTransZ_Click()
        ' Create a DoubleAnimation to animate the translation.
        Dim myRotationAnimation As New DoubleAnimation()
        myRotationAnimation.Duration = TimeSpan.Parse("0:0:4")
        myRotationAnimation.From = 0
        myRotationAnimation.To = 3
        myRotationAnimation.AutoReverse = True
        myRotationAnimation.AccelerationRatio = .1
        myRotationAnimation.DecelerationRatio = .1
        myRotationAnimation.RepeatBehavior = New RepeatBehavior(2)

        ' The offset runs 0 to 3 and back twice with the same 16-second timing, ending held at 0.
        TranslateZ.BeginAnimation(TranslateTransform3D.OffsetZProperty, myRotationAnimation)
    End Sub

    Sub btnCamera_Click()


    End Sub

    Sub btnClose_Click()
        ' Schließt das Fenster, in dem das Control steht.
        Dim host As Window = Window.GetWindow(Me)
        ' GetWindow returns Nothing when the control is not inside a Window, and then nothing is
        ' closed.
        If host IsNot Nothing Then host.Close()
    End Sub


    ''' <summary>
    ''' Builds one flat quad as four positions and two triangles, 0-1-2 and 2-3-0, which share the
    ''' diagonal from corner 0 to corner 2. The corners must go round the edge in order, since the
    ''' triangles follow that winding. Only the side from which the corners appear counterclockwise
    ''' is drawn, because Texture is set as the front material only.
    ''' </summary>
    Friend Function Paint3DRectangle(P0 As Point3D, P1 As Point3D, P2 As Point3D, _
                                     P3 As Point3D, TextureP0 As Point, TextureP1 As Point, _
                                     TextureP2 As Point, TextureP3 As Point, Texture As Material) As GeometryModel3D


        Dim Rectangle1 As New MeshGeometry3D

        ' Corner points
        Rectangle1.Positions.Add(P0)
        Rectangle1.Positions.Add(P1)
        Rectangle1.Positions.Add(P2)
        Rectangle1.Positions.Add(P3)

        ' Two triangles
        Rectangle1.TriangleIndices.Add(0)
        Rectangle1.TriangleIndices.Add(1)
        Rectangle1.TriangleIndices.Add(2)
        Rectangle1.TriangleIndices.Add(2)
        Rectangle1.TriangleIndices.Add(3)
        Rectangle1.TriangleIndices.Add(0)

        ' Texture coordinates pair one for one with Positions, so TextureP0 maps to P0. With a
        ' solid brush they do not change the look, but an image brush would be stretched over the
        ' quad by them.
        Rectangle1.TextureCoordinates.Add(TextureP0)
        Rectangle1.TextureCoordinates.Add(TextureP1)
        Rectangle1.TextureCoordinates.Add(TextureP2)
        Rectangle1.TextureCoordinates.Add(TextureP3)

        ' Insert my Square Vector with the texture
        Dim Square As New GeometryModel3D(Rectangle1, Texture)
        Return Square


    End Function

End Class
