Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class InicioTests
    <Fact>
    Public Sub InstalacaoNovaGravaConfiguracoesPadrao()
        Dim arquivo As String = App_Path() & "config.ini"
        If File.Exists(arquivo) Then File.Delete(arquivo)

        configuracoespadraodosistema(False)

        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.Personal), INI.retornaopcaotextopadrao("01"))
        Dim esperados As Boolean() = {False, True, False, False, False, True, True, True, False}
        For i As Integer = 1 To 9
            Assert.Equal(esperados(i - 1), INI.retornaopcaopadrao(Format(i, "0#")))
        Next
        Assert.Equal(60, INI.retornaopcaointpadrao("01"))

        Assert.True(INI.gravaropcaopadrao("7", True))
        Assert.True(INI.retornaopcaopadrao("7"))
    End Sub
End Class
