Partial Public Class frmcadastroemails
    Inherits System.Windows.Forms.Form

    Private Sub cmdatualizaseguimentos_Click(sender As System.Object, e As System.EventArgs) Handles cmdatualizaseguimentos.Click
        ' The server is called only while the list is empty, so later clicks just show the picker
        ' again. If loading fails, both panels stay as they were.
        If listaseguimentos.Items.Count = 0 Then
            frmprincipal.statusservidor.Text = "Carregandos Informações do Servidor...(Listas)..."
            ' DoEvents lets the status label repaint before the blocking server call.
            DoEvents()

            Dim carrega As New Dadosemails

            If carrega.carregalistadeseguimentos(listaseguimentos) Then
                frmprincipal.statusservidor.Text = "Listas Carregadas com Sucesso!"
                DoEvents()

                frameselecionaseguimentos.Visible = True
                frameselecaopacote.Visible = False
            End If

        Else
            frameselecionaseguimentos.Visible = True
            frameselecaopacote.Visible = False

        End If

    End Sub

    Private Sub cmdvoltar_Click(sender As System.Object, e As System.EventArgs) Handles cmdvoltar.Click
        Dim contaselecionados As Integer = 0, listaassuntos As String = ""

        For i As Integer = 0 To listaseguimentos.Items.Count - 1
            If listaseguimentos.Items(i).Checked Then
                contaselecionados += 1
            End If
        Next

        If contaselecionados < 3 Then
            ' Cancel returns to the package panel without a choice, while OK leaves the picker
            ' open. Focus moves to the list either way.
            If MsgBox("Selecione 3 ou + Seguimentos na Lista", vbQuestion + vbOKCancel, nomeaplicativo) = MsgBoxResult.Cancel Then
                frameselecionaseguimentos.Visible = False
                frameselecaopacote.Visible = True
            End If

            listaseguimentos.Focus()
        Else
            ' Checked items are joined in list order, so checking A, B and C gives "A + B + C".
            For i As Integer = 0 To listaseguimentos.Items.Count - 1
                If listaseguimentos.Items(i).Checked Then
                    Dim listaseleciona As ListViewItem = listaseguimentos.Items(i)

                    If listaassuntos <> "" Then
                        listaassuntos += " + " + listaseleciona.Text
                    Else
                        listaassuntos = listaseleciona.Text
                    End If
                End If
            Next

            ' Each confirmation adds a new entry, even if the same text is already there.
            comboseguimento.Items.Add(listaassuntos)
            comboseguimento.Text = listaassuntos

            frameselecionaseguimentos.Visible = False
            frameselecaopacote.Visible = True
        End If

    End Sub

    Private Sub chkincluiemlista_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkincluiemlista.CheckedChanged
        If chkincluiemlista.Checked Then
            ' Saved lists load only while the combo is empty, so ticking it again does not reload
            ' them.
            If combonomelista3.Items.Count = 0 Then
                carregalistasgravadas(combonomelista3)
            End If
        End If
    End Sub

    Private Sub listaemails3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles listaemails3.SelectedIndexChanged

    End Sub

    Private Sub listaemails3_ColumnClick(sender As System.Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles listaemails3.ColumnClick

        ' Any order other than Ascending, including None on the first click, becomes Ascending.
        If listaemails3.Sorting = Windows.Forms.SortOrder.Ascending Then
            listaemails3.Sorting = Windows.Forms.SortOrder.Descending
        Else
            listaemails3.Sorting = Windows.Forms.SortOrder.Ascending
        End If
        ' Setting a new sorter makes the ListView sort its items right away, using the clicked
        ' column and the new order.
        listaemails3.ListViewItemSorter = New ListViewItemComparer(e.Column, listaemails3.Sorting)

    End Sub
End Class
