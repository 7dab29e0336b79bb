' Shared helpers that turn dates, times, numbers and text into quoted SQL literals, read dates and
' numbers back from text, round tax and money amounts, pad text to fixed widths, decode
' "[SS]"-prefixed passwords, and read, edit or test SQL Server connection strings. No state is
' kept, and the only call between these functions is ValMoeda going through ValSQL, so they can be
' called in any order. Positions mostly follow the 1-based Microsoft.VisualBasic functions InStr,
' Mid, Left and Right.
Imports System.Data.SqlClient

Namespace Cyraren
Public Module Rotinas


    Public Function Path() As String

        Path = My.Application.Info.DirectoryPath

    End Function


    ''' <summary>
    ''' Seconds are dropped and hours use the 24-hour form, e.g. 14:30:59 becomes '14:30'; the colon
    ''' in a .NET format string stands for the culture's time separator.
    ''' </summary>
    Function CVHoraTextoSQL(ByVal dt As Date) As String

        Return "'" & dt.ToString("HH:mm") & "'"

    End Function
    Public Function CVHoraTexto(ByVal dt As Date) As String

        Return dt.ToString("HH:mm")

    End Function
    ''' <summary>
    ''' The layout is picked from length and character positions, not by a parser, and DateSerial
    ''' carries an out-of-range month or day into the next unit instead of raising an error.
    ''' </summary>
    Function CVTextoData(ByVal sData As String) As Date

        If Len(Trim(sData)) = 0 Then
            ' Blank or Nothing text becomes today in yyyy-MM-dd form, which the hyphen test below
            ' then reads year-first.
            sData = Today.ToString("yyyy-MM-dd")
        End If
        ' Text of eight characters, or longer than ten, with no hyphen is read as yyyyMMdd followed
        ' by anything.
        If (sData.Length = 8 Or sData.Length > 10) And sData.IndexOf("-") < 0 Then
            CVTextoData = DateSerial(Val(sData.Substring(0, 4)), Val(sData.Substring(4, 2)), Val(sData.Substring(6, 2)))

        Else
            If Mid(sData, 5, 1) = "-" Then
                CVTextoData = DateSerial(Val(Left(sData, 4)), Val(Mid(sData, 6, 2)), Val(Right(sData, 2)))
            Else
                ' Day-first: characters 1-2 are the day, 4-5 the month and the last four the year;
                ' positions 3 and 6 are never checked, so dd/MM/yyyy and dd.MM.yyyy read like
                ' dd-MM-yyyy.
                CVTextoData = DateSerial(Val(Right(sData, 4)), Val(Mid(sData, 4, 2)), Val(Left(sData, 2)))
            End If
        End If
    End Function
    'Converte: yyyy-MM-dd em dd-MM-yyyy
    'Converte: dd-MM-yyyy em yyyy-MM-dd
    Public Function InverteData(ByVal dt As String) As String


        ' The output always joins the parts with hyphens whatever separator came in, so dd/MM/yyyy
        ' comes back as yyyy-MM-dd.
        If Mid(dt, 5, 1) = "-" Then
            InverteData = Right(dt, 2) & "-" & Mid(dt, 6, 2) & "-" & Left(dt, 4)
        Else
            InverteData = Right(dt, 4) & "-" & Mid(dt, 4, 2) & "-" & Left(dt, 2)
        End If


    End Function
    Function CVDataTextoSQL(ByVal dt As Date) As String

        Return "'" & dt.ToString("yyyy-MM-dd") & "'"

    End Function
    Function ValSQL(ByVal sNumero As String) As Decimal

        Dim sep As String
        Dim sFormat As String

        sFormat = (1).ToString("0.0")
        sep = sFormat.Substring(1, 1)
        ' Formatting 1 as 0.0 gave the culture's decimal separator, which CDec also expects, so
        ' "12.5" and "12,5" parse alike; non-numeric text, even an empty string, makes CDec raise
        ' InvalidCastException.
        sNumero = sNumero.Replace(",", sep)
        sNumero = sNumero.Replace(".", sep)

        ValSQL = CDec("" & sNumero)


    End Function
    'Convert a String para um Decimal.
    'Arrendodamento para nDec casas decimais.
    Function ValMoeda(ByVal sNumero As String, ByVal nDec As Short) As Decimal

        ' Math.Round rounds a half to the even neighbour, so ValMoeda("2,5", 0) gives 2 where
        ' ArredSQL(2.5, 0) gives 3.
        ValMoeda = Math.Round(Convert.ToDouble(ValSQL(sNumero)), nDec)
    End Function
    Public Function ConverteNumeroSQL(ByVal Num As String) As String


        Num = Num.Replace(",", ".")


        Return Num

    End Function
    Function CVTextoSQL(ByVal sCampo As String) As String

        ' Devolve uma String para inserir numa SQL Sentence.
        ' Entra: "Minha aplicação em ASP" em ->  "Minha aplicação em ASP"

        sCampo = sCampo.Replace("'", "´")

        ' The acute accent ´ has replaced each apostrophe, and CVReverteSQL turns it back.
        Return "'" & sCampo & "'"
    End Function
    Function CVTextoLeftSQL(ByVal Campo As String, ByVal iLen As Short) As String

        ' Devolve uma String left para inserir numa SQL Sentence.
        'Entra:"Minha aplicação em ASP" e 4->  '"Minh'

        Campo = Left(Campo, iLen)

        Campo = Campo.Replace("'", "´")
        Return "'" & Campo & "'"
    End Function
    Function CVReverteSQL(ByRef Campo As String) As String

        ' Campo is ByRef, so the caller's own variable also gets its accents turned back into
        ' apostrophes; the result is wrapped in double quotes, not single ones.
        Campo = Campo.Replace("´", "'")
        Return """" & Campo & """"
    End Function


    ''' <summary>
    ''' nTxIva multiplies the base directly, so a 23% rate is passed as 0.23. Example with two
    ''' decimals: base 10.05 gives 2.3115, scaled 231.15, floored 231, remainder below 0.5, result
    ''' 2.31.
    ''' </summary>
    Public Function CalculoIva(ByVal IsentoIva As Boolean, ByVal Incidencia As Decimal, ByVal nTxIva As Decimal, ByVal nCasasDec As Integer) As Decimal

        Dim TmpIva As Decimal
        Dim Aux As Decimal
        Dim Aux1 As Decimal

        If Not IsentoIva Then
            TmpIva = Incidencia * nTxIva
            Aux = TmpIva * 10 ^ nCasasDec
            ' Int floors toward negative infinity, so a negative exact half rounds toward zero:
            ' -234.5 floors to -235, then the 0.5 remainder lifts it to -234.
            Aux1 = Int(Aux)
            If (Aux - Aux1 >= 0.5) Then
                Aux1 = Aux1 + 1
            End If
            TmpIva = Aux1 / 10 ^ nCasasDec
        Else
            TmpIva = 0
        End If

        CalculoIva = TmpIva
    End Function
    Public Function CalculoIvaInc(ByVal IsentoIva As Boolean, ByVal Incidencia As Decimal, ByVal nTxIva As Double, ByVal nCasasDec As Integer) As Decimal

        Dim TmpIva As Decimal
        Dim Vliquido As Decimal
        Dim Aux As Decimal
        Dim Aux1 As Decimal

        If Not IsentoIva Then
            ' Incidencia already includes the tax here: net = gross / (1 + rate) and the tax is
            ' the rest, e.g. 123 at 0.23 gives net 100 and tax 23.00.
            Vliquido = Incidencia / (1 + nTxIva)
            TmpIva = Incidencia - Vliquido
            Aux = TmpIva * 10 ^ nCasasDec
            Aux1 = Int(Aux)
            If (Aux - Aux1 >= 0.5) Then
                Aux1 = Aux1 + 1
            End If
            TmpIva = Aux1 / 10 ^ nCasasDec
        Else
            TmpIva = 0
        End If

        CalculoIvaInc = TmpIva
    End Function
    'Alinhamento à Esquerda
    Public Function LeftPad(ByVal ImpCampo As String, ByVal Espacos As Integer) As String

        ' The trimmed text is left-aligned: ("ab", 5) gives "ab   ", and longer text keeps only
        ' its first Espacos characters.
        LeftPad = Left(Trim(ImpCampo) & Space(Espacos), Espacos)
    End Function
    'Alinhamento à Direita
    Public Function RightPad(ByVal ImpCampo As String, ByVal Espacos As Integer) As String

        RightPad = Right(Space(Espacos) & Trim(ImpCampo), Espacos)
    End Function
    'Centrar o Campo
    Public Function CenterPad(ByVal ImpCampo As String, ByVal Espacos As Integer) As String


        Dim LenOri As Integer
        Dim varTmp As String
        Dim Esp1 As Integer

        LenOri = Len(Trim(ImpCampo))

        ' "abc" in 8 gives Esp1 = 2 and "  abc   ", the odd space going right; Esp1 is negative
        ' for text longer than Espacos, and the first branch keeps that value away from Space.
        Esp1 = (Espacos - LenOri) \ 2

        If LenOri > Espacos Then
            varTmp = Mid(Trim(ImpCampo), 1, Espacos)
        Else
            varTmp = Mid(Space(Esp1) & Trim(ImpCampo) & Space(Espacos), 1, Espacos)
        End If
        CenterPad = varTmp
    End Function
    ''' <summary>
    ''' Input of four characters or fewer, or without the "[SS]" prefix, is returned as is; the rest
    ''' is tried with Cls2001Criptar, then with cls0000Criptar, and yields "" when neither reports
    ''' Valido.
    ''' </summary>
    Public Function DescodificarSenha(ByVal Senha As String) As String

        Dim Cript As New Cls2001Criptar
        Dim cCript0 As New cls0000Criptar

        Dim i As Short
        Dim OK As Boolean
        Dim sPasse As String
        Dim Add As Short
        Dim ret As String

        ret = Senha
        If Len(Senha) <= 4 Then
            Return ret
        End If

        If Mid(Senha, 1, 4) <> "[SS]" Then
            Return ret
        End If

        Senha = Mid(Senha, 5)

        OK = True
        Cript.DoDescrypta(Senha, "sa")
        If Not Cript.Valido Then
            cCript0.DoDescrypta(Senha, "sa")
            If cCript0.Valido Then
                Senha = cCript0.Texto
            Else
                OK = False
            End If
        Else
            Senha = Cript.Texto
        End If

        If OK Then
            'Despiste
            Add = (Val(Left(Senha, 2)) Mod 7)
            sPasse = Mid(Senha, 3, Len(Senha) - 4)
            Senha = ""
            For i = 1 To Len(sPasse)
                Senha = Senha & Chr(Asc(Mid(sPasse, i, 1)) + Add)
            Next
        Else
            Senha = ""
        End If

        ret = Senha

        DescodificarSenha = ret
    End Function

    Function HaspEspecial(ByVal ID As Integer) As Boolean

        HaspEspecial = False
        If ID = 1079312338 Or ID = 774074755 Or ID = 1776788123 Or ID = 627859935 Then
            HaspEspecial = True
        End If

    End Function
    Function RetirarEspacos(ByVal s As String) As String

        Return s.Replace(" ", "")

    End Function
    Public Function InserirDATABASE(ByVal sconn As String, ByVal sdataBase As String) As String

        Dim pos As Short
        Dim PosFinal As Short
        Dim ret As String = ""

        Try

            ' The DATABASE= value up to the next semicolon is replaced and the rest kept:
            ' "Server=s;Database=a;UID=u" with "b" gives "Server=s;DATABASE=b;UID=u"; any
            ' exception yields an empty result.
            pos = InStr(1, UCase(sconn), "DATABASE=")
            If pos > 0 Then 'Se existe 
                PosFinal = InStr(pos + Len("DATABASE="), sconn, ";")
                If PosFinal > 0 Then
                    ret = Mid(sconn, 1, pos - 1) & "DATABASE=" & sdataBase & Mid(sconn, PosFinal)
                Else
                    ret = Mid(sconn, 1, pos - 1) & "DATABASE=" & sdataBase
                End If
            Else
                ret = Trim(sconn)
                If Mid(ret, Len(ret), 1) <> ";" Then
                    ret = ret & ";"
                End If
                ret = ret & "DATABASE=" & sdataBase
            End If

        Catch ex As Exception
            ret = ""
        End Try

        Return ret

    End Function
    'Ler na string de ligação os dados: Servidor, Base de Dados, nome user e password
    Public Function LerDadosLigacao(ByVal sconn As String, ByRef Servidor As String, ByRef BaseDados As String, ByRef User As String, ByRef Pwd As String) As Boolean

        Dim Pos1 As Short
        Dim Pos2 As Short

        User = ""
        Servidor = ""
        BaseDados = ""
        Pwd = ""

        Try
            ' Each value runs from just after its keyword to the next semicolon or the end of the
            ' string; 7, 4, 4 and 9 are the keyword lengths. A missing key leaves its output ""
            ' and the function still returns True.
            Pos1 = InStr(1, UCase(sconn), "SERVER=")
            If Pos1 > 0 Then
                Pos2 = InStr(Pos1, sconn, ";")
                If Pos2 > 0 Then
                    Servidor = Mid(sconn, Pos1 + 7, (Pos2 - Pos1) - 7)
                Else
                    Servidor = Mid(sconn, Pos1 + 7)
                End If
            End If

            Pos1 = InStr(1, UCase(sconn), "UID=")
            If Pos1 > 0 Then
                Pos2 = InStr(Pos1, sconn, ";")
                If Pos2 > 0 Then
                    User = Mid(sconn, Pos1 + 4, (Pos2 - Pos1) - 4)
                Else
                    User = Mid(sconn, Pos1 + 4)
                End If
            End If

            Pos1 = InStr(1, UCase(sconn), "PWD=")
            If Pos1 > 0 Then
                Pos2 = InStr(Pos1, sconn, ";")
                If Pos2 > 0 Then
                    Pwd = Mid(sconn, Pos1 + 4, (Pos2 - Pos1) - 4)
                Else
                    Pwd = Mid(sconn, Pos1 + 4)
                End If
            End If

            Pos1 = InStr(1, UCase(sconn), "DATABASE=")
            If Pos1 > 0 Then
                Pos2 = InStr(Pos1, sconn, ";")
                If Pos2 > 0 Then
                    BaseDados = Mid(sconn, Pos1 + 9, (Pos2 - Pos1) - 9)
                Else
                    BaseDados = Mid(sconn, Pos1 + 9)
                End If
            End If

            LerDadosLigacao = True
            Exit Function

        Catch ex As Exception
            LerDadosLigacao = False
            Exit Function
        End Try

    End Function
    ' Ex: GetKeyConnection("USER ID","User ID=sa;",USER)
    Public Function GetKeyConnection(ByVal Key As String, ByVal sConnStr As String, ByRef KeyValue As String) As Boolean

        Dim Pos1 As Short
        Dim Pos2 As Short
        Dim KeyLen As Integer

        ' KeyLen includes the "=" added on the next line. Example: Key "Server" in "Data
        ' Source=.;Server=abc" gives KeyLen 7, Pos1 15, no later semicolon, value "abc"; the
        ' search ignores case but the value keeps its own.
        KeyLen = Key.Length + 1
        KeyValue = ""
        Key = Key & "="
        Try
            Pos1 = InStr(1, sConnStr.ToUpper(), Key.ToUpper())
            If Pos1 > 0 Then
                Pos2 = InStr(Pos1, sConnStr, ";")
                If Pos2 > 0 Then
                    KeyValue = Mid(sConnStr, Pos1 + KeyLen, (Pos2 - Pos1) - KeyLen)
                Else
                    KeyValue = Mid(sConnStr, Pos1 + KeyLen)
                End If

                GetKeyConnection = True
                Exit Function
            Else
                GetKeyConnection = False
                Exit Function
            End If
        Catch ex As Exception
            GetKeyConnection = False
            Exit Function
        End Try
    End Function
    Public Function TestaLigacao(ByVal sconn As String) As Boolean


        Dim ConnSql As SqlConnection

        ' The connection is built outside the Try, so a constructor exception for a malformed
        ' string reaches the caller instead of giving False.
        ConnSql = New SqlConnection(sconn)
        Try
            ConnSql.Open()
            ConnSql.Close()

            TestaLigacao = True

        Catch ex As Exception
            TestaLigacao = False
        End Try

    End Function
    Function nCasasDecimais(ByRef sFormato As String) As Short

        Dim iPos As Short
        Dim NDec As Short

        NDec = 0
        ' "#,##0.00" gives 2 and "0" gives 0.
        iPos = InStr(1, sFormato, ".")
        If iPos <> 0 Then
            NDec = Len(sFormato) - iPos
        End If

        Return NDec
    End Function
    Function CampoExistetabela(ByVal Campo As String, ByVal Tabela As String, ByVal oConn As SqlConnection) As Boolean

        Dim Comando As SqlCommand
        Dim SqlTmp As String

        ' The connection must already be open; only a SqlException, such as one for an unknown
        ' table or column, gives False, so an empty table still gives True.
        Comando = New SqlCommand

        CampoExistetabela = True

        Try
            With Comando
                .CommandType = CommandType.Text
                SqlTmp = "SELECT TOP 1 "
                SqlTmp = SqlTmp & "" & Tabela & "." & Campo & " "
                SqlTmp = SqlTmp & "FROM "
                SqlTmp = SqlTmp & Tabela
                .CommandText = SqlTmp
                .Connection = oConn
                .ExecuteScalar()
            End With
        Catch ex As SqlException
            CampoExistetabela = False
        End Try

    End Function
    ''' <summary>
    ''' Half-up rounding through flooring: 2.125 at two decimals scales to 212.5, floors to 212, and
    ''' the 0.5 remainder lifts it to 213, giving 2.13.
    ''' </summary>
    Public Function ArredSQL(ByVal vMoney As Decimal, ByVal nDec As Integer) As Decimal

        Dim Aux As Decimal
        Dim Aux1 As Decimal


        'Verifica o número de casas decimais
        Aux = vMoney * (10 ^ nDec)
        Aux1 = Int(Aux)
        If (Aux - Aux1 >= 0.5) Then
            Aux1 = Aux1 + 1
        End If

        ArredSQL = Aux1 / (10 ^ nDec)
    End Function

End Module
End Namespace
