' Stand-alone start: the menu's parameterless constructor opens the databases.
Module Programa
    Sub Main()
        Application.Run(New frmPrincipal())
    End Sub
End Module
