Imports System.Data.SqlClient
Imports System.Net
Imports VelraFen.Cyraren
Imports Xunit

' Starts the SQL Server stand-in (stubs/SqlServer) on 127.0.0.1 at a free port, serving servidor.txt.
Public Class ServidorSqlFixture
    Implements IDisposable

    Private ReadOnly Escuta As Sockets.TcpListener = SqlServer.Servidor.Iniciar(0, IO.Path.Combine(IO.Path.GetDirectoryName(GetType(ServidorSqlFixture).Assembly.Location), "servidor.txt"))

    Public Function Ligacao(Optional ByVal Base As String = "Loja", Optional ByVal Senha As String = "s3nha") As String
        Return "Server=127.0.0.1," & CType(Escuta.LocalEndpoint, IPEndPoint).Port &
            ";Database=" & Base & ";User ID=vendas;Password=" & Senha & ";Connect Timeout=5"
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Escuta.Stop()
    End Sub

End Class

Public Class LigacaoTests
    Implements IClassFixture(Of ServidorSqlFixture)

    Private ReadOnly Servidor As ServidorSqlFixture

    Public Sub New(ByVal Servidor As ServidorSqlFixture)
        Me.Servidor = Servidor
    End Sub

    ' Job 10
    <Fact>
    Public Sub TestaLigacao_opens_with_the_right_login()
        Assert.True(TestaLigacao(Servidor.Ligacao()))
    End Sub

    <Fact>
    Public Sub TestaLigacao_is_False_when_the_connection_fails()
        Assert.False(TestaLigacao(Servidor.Ligacao(Senha:="errada")))
        Assert.False(TestaLigacao(Servidor.Ligacao(Base:="Outra")))
        Dim Livre As New Sockets.TcpListener(IPAddress.Loopback, 0)
        Livre.Start()
        Dim Porta = CType(Livre.LocalEndpoint, IPEndPoint).Port
        Livre.Stop()
        Assert.False(TestaLigacao("Server=127.0.0.1," & Porta & ";Database=Loja;User ID=vendas;Password=s3nha;Connect Timeout=5"))
    End Sub

    ' Job 11
    <Fact>
    Public Sub CampoExistetabela_finds_a_column_of_the_table()
        Using Ligacao As New SqlConnection(Servidor.Ligacao())
            Ligacao.Open()
            Assert.True(CampoExistetabela("Descricao", "Artigos", Ligacao))
        End Using
    End Sub

    <Fact>
    Public Sub CampoExistetabela_is_False_for_an_unknown_column_or_table()
        Using Ligacao As New SqlConnection(Servidor.Ligacao())
            Ligacao.Open()
            Assert.False(CampoExistetabela("Morada", "Artigos", Ligacao))
            Assert.False(CampoExistetabela("Nome", "Fornecedores", Ligacao))
        End Using
    End Sub

End Class
