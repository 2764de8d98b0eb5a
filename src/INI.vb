Module INI
    'paramentros 

    ''' <summary>
    ''' Reads one key from a section of the given file through the Windows API into a 255-character
    ''' buffer. A missing key or file yields the empty default. The API stops at the buffer size, so
    ''' longer values come back cut to 254 characters.
    ''' </summary>
    Function lerINI(ByVal strKey As String, ByVal strItem As String, ByVal strIniFile As String) As String
        Dim objRetVal As New System.Text.StringBuilder(255)
        GetPrivateProfileString(strKey, strItem, _
                    "", objRetVal, 255, strIniFile)
        Return objRetVal.ToString
    End Function

    ' Grava uma string do arquivo INI 
    Function escreveINI(ByVal strKey As String, ByVal strItem As String, ByVal strValue As String, ByVal strIniFile As String) As Boolean
        ' True when the API reports success with a nonzero result; the API creates the file or
        ' section if it is absent.
        Return (WritePrivateProfileString(strKey, strItem, _
              strValue, strIniFile) <> 0)
    End Function

    Function retornaopcaointpadrao(numerochave As String) As Integer
        'leitura do arquivo de opções 
        Dim strCaminhoINI As String
        Dim strVariavel As String

        'define o caminho do arquivo
        strCaminhoINI = App_Path() & "config.ini"

        'realiza a leitura de uma chave padrão do arquivo INI
        strVariavel = lerINI("Opcoes", numerochave, strCaminhoINI)

        ' Integer options live in the Opcoes section, and a missing key gives 0. Any other text is
        ' converted to Integer implicitly, so a non-numeric value such as abc raises a conversion
        ' error.
        If strVariavel = "" Then Return 0

        Return strVariavel
    End Function

    Function retornaopcaopadrao(numerochave As String) As Boolean
        'leitura do arquivo de opções 
        Dim strCaminhoINI As String
        Dim strVariavel As String

        'define o caminho do arquivo
        strCaminhoINI = App_Path() & "config.ini"

        'realiza a leitura de uma chave padrão do arquivo INI
        strVariavel = lerINI("Geral", Format(Convert.ToInt16(numerochave), "0#"), strCaminhoINI)

        ' On/off flags live in the Geral section under the two-digit key that gravaropcaopadrao
        ' writes, so "7" and "07" name the same flag, and an empty value gives False. Stored text
        ' such as True or 1 converts to True; False or 0 converts to False.
        If strVariavel = "" Then Return 0

        Return strVariavel
    End Function

    Function retornaopcaotextopadrao(numerochave As String) As String
        'leitura do arquivo de opções 
        Dim strCaminhoINI As String
        Dim strVariavel As String

        'define o caminho do arquivo
        strCaminhoINI = App_Path() & "config.ini"


        'realiza a leitura de uma chave padrão do arquivo INI
        strVariavel = lerINI("OpcoesTexto", numerochave, strCaminhoINI)

        ' Text options live in the OpcoesTexto section, and a missing key comes back as an empty
        ' string.
        If strVariavel = "" Then Return ""

        Return strVariavel
    End Function

    Function gravaropcaopadrao(numerochave As String, valor As Boolean) As Boolean
        'escrita do arquivo de opções 
        Dim strCaminhoINI As String
        Dim strVariavel As String

        'define o caminho do arquivo
        strCaminhoINI = App_Path() & "config.ini"

        'escreve uma chave padrão do arquivo INI
        strVariavel = escreveINI("Geral", Format(Convert.ToInt16(numerochave), "0#"), valor, strCaminhoINI)

        'para a sequência, realiza a leitura dos dados gravados no INI
        lerINI("Geral", Format(Convert.ToInt16(numerochave), "0#"), strCaminhoINI)

        If strVariavel = "" Then Return False

        ' The write's success flag was kept as the text True or False, and this converts it back
        ' to Boolean.
        Return strVariavel
    End Function

    Function gravaropcaotextopadrao(nomechave As String, valor As String) As Boolean
        'rotina que armazena os valores de opção
        Dim strCaminhoINI As String
        Dim strVariavel As String

        'define o caminho do arquivo
        strCaminhoINI = App_Path() & "config.ini"

        ' Text options go to OpcoesTexto under the key name exactly as given.
        strVariavel = escreveINI("OpcoesTexto", nomechave, valor, strCaminhoINI)

        'para a sequência, realiza a leitura dos dados gravados no INI
        lerINI("OpcoesTexto", nomechave, strCaminhoINI)

        If strVariavel = "" Then Return False

        ' The write's success flag was kept as the text True or False.
        Return strVariavel

    End Function

    Sub gravaropcaointpadrao(chave As String, valor As Integer)
        Dim strCaminhoINI As String

        'define o caminho do arquivo
        strCaminhoINI = App_Path() & "config.ini"

        ' The integer is stored as its decimal text, so 42 is written as 42, in the Opcoes section
        ' that retornaopcaointpadrao reads; whether the write succeeded is not reported to the
        ' caller.
        escreveINI("Opcoes", chave, valor, strCaminhoINI)

    End Sub

End Module
