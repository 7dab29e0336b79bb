' Stand-in for the outside encryption component that VelraFen uses to read stored passwords
' (Cls2001Criptar and cls0000Criptar). The real component can't be had here. This stand-in
' decrypts nothing and holds no key and no cipher: DoDescrypta hands the text back unchanged in
' Texto, with Valido True, so that Cyraren.Rotinas.DescodificarSenha's own steps run on it.

Public Class Cls2001Criptar

    Public Property Texto As String = ""
    Public Property Valido As Boolean

    Public Sub DoDescrypta(ByVal Texto As String, ByVal Chave As String)
        Me.Texto = Texto
        Valido = True
    End Sub

End Class

Public Class cls0000Criptar
    Inherits Cls2001Criptar
End Class
