''' <summary>A form of the program that the launcher hides when it starts a mode.</summary>
Friend Class CloseForm
    Inherits System.Windows.Forms.Form
End Class
