''' <summary>A form of the program that the launcher clears when it starts a mode.</summary>
Friend Class SearchStringForm
    Inherits System.Windows.Forms.Form

    Public SearchStringList As New ListBox With {.Dock = DockStyle.Fill}

    Public Sub New()
        Controls.Add(SearchStringList)
    End Sub

End Class
