''' <summary>
''' Keeps the applications registered during plugin loading in one list, which Applications exposes
''' directly. AddApplication ignores Nothing and otherwise appends the item and shows a box with
''' Meta.Name, so a Nothing Meta throws after the item has already been added.
''' </summary>
Public Class ApplicationManager
    Protected List As Collections.Generic.List(Of QuavevoApplication)
    Public Sub New()
        List = New Collections.Generic.List(Of QuavevoApplication)
    End Sub
    ReadOnly Property Applications As Collections.Generic.List(Of QuavevoApplication)
        Get
            Return List
        End Get
    End Property
    Public Sub AddApplication(ByVal QuavevoApplication As QuavevoApplication)

        If QuavevoApplication IsNot Nothing Then
            List.Add(QuavevoApplication)
            MsgBox("Application Inserted " & QuavevoApplication.Meta.Name)
        End If

    End Sub

End Class

Public Class QuavevoApplication
    Public Property Meta As QuavevoApplicationAtribute
    Public Property UI As Windows.Forms.Form
End Class
