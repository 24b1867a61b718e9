' Texts shared by the forms: language, message captions, the WhatsApp send link and the start
' file's connection pieces.
Module Constantes
    Public Const IDIOMADEFECTO As String = "ESP"
    Public Const VACIO As String = ""
    Public Const MENSAJE_ENVIADO As String = "Enviado"
    Public Const TITULO_INFORMACION As String = "Información"
    Public Const WHATSAPP_API As String = "https://api.whatsapp.com/send?phone="
    Public Const WHATSAPP_API_MENSAJE As String = "&text="
    Public Const RUTA_BD_PRINCIPALV1 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source="
    Public Const RUTA_BD_PRINCIPALV2 As String = "\Datos.mdb"
    Public Const SELECT_CREDENCIALES As String = "SELECT Discoccee AS rutaparametros, Proccee AS carpetacliente FROM Datos"
    Public Const ACCES As String = "microsoft.ace.oledb"
    Public Const ACCES2007 As String = "jet oledb:database password"
End Module
