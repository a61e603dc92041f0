' Stand-in for the maker's help button control BotonAyuda.BotonAyuda (not to be had): a plain
' Button that keeps the name of its help page.
Namespace Global.BotonAyuda

    Public Class BotonAyuda
        Inherits Button

        Public Property WebAyuda As String
    End Class

End Namespace
