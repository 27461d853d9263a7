''' <summary>
''' Declares a sealed class, visible only within its assembly, with no members.
''' </summary>
Friend NotInheritable Class SplashForm

End Class
