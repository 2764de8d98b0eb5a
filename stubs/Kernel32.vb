' Stand-in das funções GetPrivateProfileString e WritePrivateProfileString de kernel32.dll, que não
' existem fora do Windows. Lê e grava arquivos INI como as chamadas do Windows: seção e chave sem
' diferença de maiúsculas, o padrão quando faltam, o valor cortado ao tamanho do buffer, e a gravação
' cria o arquivo, a seção ou a chave.
Module Kernel32
    Function GetPrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Int32, ByVal lpFileName As String) As Integer
        Dim valor As String = If(lpDefault, "")
        Dim linhas As List(Of String) = LerLinhas(lpFileName)
        Dim posicao As Integer = AchaChave(linhas, lpAppName, lpKeyName)
        If posicao >= 0 Then
            valor = linhas(posicao).Substring(linhas(posicao).IndexOf("=") + 1).Trim()
        End If
        If valor.Length > nSize - 1 Then valor = valor.Substring(0, Math.Max(nSize - 1, 0))
        lpReturnedString.Length = 0
        lpReturnedString.Append(valor)
        Return valor.Length
    End Function

    Function WritePrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
        Try
            Dim linhas As List(Of String) = LerLinhas(lpFileName)
            Dim posicao As Integer = AchaChave(linhas, lpApplicationName, lpKeyName)
            Dim novalinha As String = lpKeyName & "=" & lpString
            If posicao >= 0 Then
                linhas(posicao) = novalinha
            Else
                Dim secao As Integer = linhas.FindIndex(Function(l) l.Trim().Equals("[" & lpApplicationName & "]", StringComparison.OrdinalIgnoreCase))
                If secao < 0 Then
                    linhas.Add("[" & lpApplicationName & "]")
                    linhas.Add(novalinha)
                Else
                    Dim fim As Integer = secao + 1
                    While fim < linhas.Count AndAlso Not linhas(fim).Trim().StartsWith("[")
                        fim += 1
                    End While
                    linhas.Insert(fim, novalinha)
                End If
            End If
            IO.File.WriteAllLines(lpFileName, linhas)
            Return 1
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Private Function LerLinhas(ByVal arquivo As String) As List(Of String)
        If Not IO.File.Exists(arquivo) Then Return New List(Of String)
        Return New List(Of String)(IO.File.ReadAllLines(arquivo))
    End Function

    ' Índice da linha "chave=valor" da seção, ou -1.
    Private Function AchaChave(ByVal linhas As List(Of String), ByVal secao As String, ByVal chave As String) As Integer
        Dim dentro As Boolean = False
        For i As Integer = 0 To linhas.Count - 1
            Dim linha As String = linhas(i).Trim()
            If linha.StartsWith("[") Then
                dentro = linha.Equals("[" & secao & "]", StringComparison.OrdinalIgnoreCase)
            ElseIf dentro AndAlso linha.Contains("=") AndAlso linha.Substring(0, linha.IndexOf("=")).Trim().Equals(chave, StringComparison.OrdinalIgnoreCase) Then
                Return i
            End If
        Next
        Return -1
    End Function
End Module
