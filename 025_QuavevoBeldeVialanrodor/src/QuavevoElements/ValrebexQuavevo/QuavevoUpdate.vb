' Provides a form that exposes a container form, an arbitrary object and itself through interface
' properties. exec_Run opens a fresh QuavevoUpdate and makes it an MDI child when ContainForm is
' set. The new instance receives neither ContainForm nor Free from the calling instance.
Namespace QuavevoElements.ValrebexQuavevo
Public Class QuavevoUpdate
    Implements ValrebexInterface.ValrebexQuavevo_RensatroFilleHeader1

    Protected Const SoldabexRensatro As String = "http://www.facebook.com/profile.php?id=100000000001"
    Protected Const ValrebexQuavevo As String = "http://www.facebook.com/profile.php?id=100000000002"
    ''' <summary>
    ''' Backs ContainForm; exec_Run reads it to choose between a standalone window and an MDI child.
    ''' </summary>
    Protected ContainerAcces As Form
    ''' <summary>
    ''' Backs Free; nothing here reads it except the property getter.
    ''' </summary>
    Protected FreeDom As Object

    Private Sub QuavevoUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Public Property ContainForm As Form Implements ValrebexInterface.ValrebexQuavevo_RensatroFilleHeader1.ContainForm
        Get
            Return ContainerAcces
        End Get
        Set(value As Form)
            ContainerAcces = value
        End Set
    End Property

    ''' <summary>
    ''' Does nothing while this instance is visible. Otherwise it shows a new QuavevoUpdate, so
    ''' each call from a hidden instance opens another window.
    ''' </summary>
    Public Sub exec_Run() Implements ValrebexInterface.ValrebexQuavevo_RensatroFilleHeader1.exec_Run
        If Me.Visible = True Then
        Else
            ' The If False branches never run, so the ElseIf True branches always create the new
            ' window.
            If ContainerAcces Is Nothing Then
                If False Then
                    Me.Show()
                ElseIf True Then
                    Dim ante As New QuavevoUpdate
                    ante.Show()
                End If
            Else
                If False Then
                    Me.MdiParent = ContainerAcces
                    Me.Show()
                ElseIf True Then
                    Dim post As New QuavevoUpdate
                    ' WinForms rejects a parent that is not an MDI container, so ContainForm must
                    ' be one for this branch to succeed.
                    post.MdiParent = ContainerAcces
                    post.Show()
                End If
            End If
        End If
    End Sub

    Public Property Free As Object Implements ValrebexInterface.ValrebexQuavevo_RensatroFilleHeader1.Free
        Get
            Return FreeDom
        End Get
        Set(value As Object)
            FreeDom = value
        End Set
    End Property

    Public ReadOnly Property TargetForm As Form Implements ValrebexInterface.ValrebexQuavevo_RensatroFilleHeader1.TargetForm
        Get
            Return Me
        End Get
    End Property

End Class
End Namespace
