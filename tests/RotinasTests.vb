Imports VelraFen.Cyraren
Imports Xunit

Public Class RotinasTests

    ' Job 3
    <Fact>
    Public Sub Dates_and_times_as_text()
        Assert.Equal(#2026-12-16#, CVTextoData("2026-12-16"))
        Assert.Equal("16-12-2026", InverteData("2026-12-16"))
        Assert.Equal("2026-12-16", InverteData("16-12-2026"))
        Assert.Equal("'2026-12-16'", CVDataTextoSQL(#2026-12-16 9:30:00 PM#))
        Assert.Equal("'21:30'", CVHoraTextoSQL(#2026-12-16 9:30:45 PM#))
        Assert.Equal("21:30", CVHoraTexto(#2026-12-16 9:30:45 PM#))
    End Sub

    <Fact>
    Public Sub CVTextoData_reads_each_text_form_and_blank_as_today()
        Assert.Equal(#2026-12-16#, CVTextoData("16-12-2026"))
        Assert.Equal(#2026-12-16#, CVTextoData("20261216 10:00"))
        Assert.Equal(#2026-12-16#, CVTextoData("20261216"))
        Assert.Equal(Today, CVTextoData("  "))
    End Sub

    ' Job 4
    <Fact>
    Public Sub Numbers_from_text_and_rounding()
        Assert.Equal(1.5D, ValSQL("1,5"))
        Assert.Equal(1.5D, ValSQL("1.5"))
        Assert.Equal(1.23D, ValMoeda("1,2345", 2))
        Assert.Equal("1234.56", ConverteNumeroSQL("1234,56"))
        Assert.Equal(2, nCasasDecimais("#,##0.00"))
        Assert.Equal(2.35D, ArredSQL(2.345D, 2))
    End Sub

    <Fact>
    Public Sub Rounding_rules()
        Assert.Equal(3D, ArredSQL(2.5D, 0))
        Assert.Equal(2.34D, ArredSQL(2.3449D, 2))
        Assert.Equal(2D, ValMoeda("2.5", 0))
        Assert.Equal(0, nCasasDecimais("#,##0"))
        Assert.Throws(Of InvalidCastException)(Function() ValSQL("1.234,5"))
    End Sub

    ' Job 5
    <Fact>
    Public Sub VAT_on_a_net_and_inside_a_gross_amount()
        Assert.Equal(23.01D, CalculoIva(False, 100.05D, 0.23D, 2))
        Assert.Equal(23D, CalculoIvaInc(False, 123D, 0.23, 2))
    End Sub

    <Fact>
    Public Sub VAT_rounds_halves_up_and_is_zero_when_exempt()
        Assert.Equal(3D, CalculoIva(False, 25D, 0.1D, 0))
        Assert.Equal(0D, CalculoIva(True, 100D, 0.23D, 2))
        Assert.Equal(0D, CalculoIvaInc(True, 123D, 0.23, 2))
    End Sub

    ' Job 6
    <Fact>
    Public Sub Text_for_SQL()
        Assert.Equal("'D´Ávila'", CVTextoSQL("D'Ávila"))
        Assert.Equal("'D´Áv'", CVTextoLeftSQL("D'Ávila", 4))
        Dim Campo = "D´Ávila"
        Assert.Equal("""D'Ávila""", CVReverteSQL(Campo))
        Assert.Equal("D'Ávila", Campo)
        Assert.Equal("abc", RetirarEspacos(" a b c "))
    End Sub

    ' Job 7
    <Fact>
    Public Sub Alignment_for_printing()
        Assert.Equal("ab  ", LeftPad(" ab", 4))
        Assert.Equal("  ab", RightPad("ab ", 4))
        Assert.Equal("  abc   ", CenterPad("abc", 8))
        Assert.Equal("345", RightPad("12345", 3))
        Assert.Equal("123", CenterPad("12345", 3))
    End Sub

    ' Job 8
    <Fact>
    Public Sub Connection_strings()
        Assert.Equal("Server=srv;DATABASE=Nova;UID=sa", InserirDATABASE("Server=srv;Database=Velha;UID=sa", "Nova"))
        Dim Servidor = "", Base = "", Utilizador = "", Senha = ""
        Assert.True(LerDadosLigacao("SERVER=srv;DATABASE=Loja;UID=sa;PWD=pw", Servidor, Base, Utilizador, Senha))
        Assert.Equal({"srv", "Loja", "sa", "pw"}, {Servidor, Base, Utilizador, Senha})
        Dim Valor = ""
        Assert.True(GetKeyConnection("User ID", "Server=srv;User ID=sa;", Valor))
        Assert.Equal("sa", Valor)
    End Sub

    <Fact>
    Public Sub InserirDATABASE_with_and_without_DATABASE()
        Assert.Equal("Server=srv;DATABASE=Nova", InserirDATABASE("Server=srv;database=Velha", "Nova"))
        Assert.Equal("Server=srv;DATABASE=Nova", InserirDATABASE(" Server=srv ", "Nova"))
        Assert.Equal("Server=srv;DATABASE=Nova", InserirDATABASE("Server=srv;", "Nova"))
        Assert.Equal("", InserirDATABASE("", "Nova"))
    End Sub

    <Fact>
    Public Sub Keys_missing_from_the_connection_string()
        Dim Servidor = "x", Base = "x", Utilizador = "x", Senha = "x"
        Assert.True(LerDadosLigacao("UID=sa", Servidor, Base, Utilizador, Senha))
        Assert.Equal({"", "", "sa", ""}, {Servidor, Base, Utilizador, Senha})
        Dim Valor = "x"
        Assert.False(GetKeyConnection("Password", "Server=srv;User ID=sa", Valor))
        Assert.Equal("", Valor)
        Assert.True(GetKeyConnection("User ID", "Server=srv;User ID=sa", Valor))
        Assert.Equal("sa", Valor)
    End Sub

    ' Job 9: the stand-in component hands the text back, so the shift and trimmed ends show.
    <Fact>
    Public Sub Stored_password_is_decoded()
        Assert.Equal("fgh", DescodificarSenha("[SS]12abcxy"))
    End Sub

    <Fact>
    Public Sub Short_or_unprefixed_password_is_returned_unchanged()
        Assert.Equal("[SS]", DescodificarSenha("[SS]"))
        Assert.Equal("abc", DescodificarSenha("abc"))
        Assert.Equal("12abcxy", DescodificarSenha("12abcxy"))
    End Sub

    ' Job 12
    <Fact>
    Public Sub Special_dongle_ids()
        Assert.True(HaspEspecial(774074755))
        Assert.False(HaspEspecial(774074756))
    End Sub

    ' Job 13
    <Fact>
    Public Sub Path_is_the_programs_folder()
        Assert.Equal(IO.Path.GetDirectoryName(GetType(Rotinas).Assembly.Location), Path())
    End Sub

End Class
