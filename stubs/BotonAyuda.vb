' Stand-in for the maker's BotonAyuda library: the help button that opens its help page, and
' ctt, the colours its help pointer is drawn in. Written from the callers in src/.
Namespace Global.BotonAyuda

    Public Module ctt
        Public Apuntar_no_Cursor As Color = Color.Black
        Public Apuntar_no_letras As Color = Color.Gray
    End Module

    Public Class BotonAyuda
        Inherits Button

        Public Property WebAyuda As String = ""

        Public Sub New()
            Text = "?"
            FlatStyle = FlatStyle.Flat
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ForeColor = ctt.Apuntar_no_Cursor
            FlatAppearance.BorderColor = ctt.Apuntar_no_letras
        End Sub

        ''' <summary>Opens the help page when one is set.</summary>
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            If WebAyuda <> "" Then Process.Start(WebAyuda)
        End Sub
    End Class

End Namespace
