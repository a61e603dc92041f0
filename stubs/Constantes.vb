' Stand-in for Utilidades.Constantes, the maker's shared constants (not to be had).
Namespace Global.Utilidades

    Public Class Constantes
        ''' <summary>The program's own database file, after the folder that holds it.</summary>
        Public Shared ReadOnly LENGUAJEBD As String = IO.Path.DirectorySeparatorChar & "Lenguaje.mdb"
        ''' <summary>The language that needs no translation.</summary>
        Public Const Idioma_Ingles As String = "INGLES"
    End Class

End Namespace
