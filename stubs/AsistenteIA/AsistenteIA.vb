' Stand-in for the AI assistant program that frmPrincipal.cmdAsistenteIA starts from the
' program's folder; no assistant is available here, so it only opens a window that says so.
Imports System.Windows.Forms

Module AsistenteIA
    Sub Main()
        MessageBox.Show("Asistente IA (sustituto): no hay asistente disponible en esta máquina.", "Asistente IA")
    End Sub
End Module
