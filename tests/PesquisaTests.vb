''' <summary>The search dialog (Apoio.UI.frmPesquisaSimples), as the equipment screen's F3 opens it.</summary>
Public Class PesquisaTests

    <Fact>
    Public Sub F3NaTelaDeEquipamentos_ListaAoAbrirFiltraEDevolveALinhaEscolhida()
        ' Unico adds eight random hex digits to the prefix, so filtering by marca finds only the
        ' two rows inserted below, and the id check later can expect exactly id1 and id2.
        Dim marca = Unico("Equip")
        Dim id1 = Inserir("INSERT INTO `carga_equipamento` (`descricao`, `potencia`) VALUES ('" & marca & " A', 100)")
        Dim id2 = Inserir("INSERT INTO `carga_equipamento` (`descricao`, `potencia`) VALUES ('" & marca & " B', 250.5)")
        Tela.Abrir(Of frmCadastroEquipamento)(
            Sub(frm, closer)
                Tecla(Item(Of TextBox)(frm, "txtCodigo"), Keys.F3)
                Dim dlg = Application.OpenForms.OfType(Of Apoio.UI.frmPesquisaSimples)().Single()
                Assert.Same(frm, dlg.Owner)
                Assert.Equal("Pesquisar Cargas de Equipamento", dlg.Text)
                Dim grade = Ctl(Of DataGridView)(dlg, "dgvResultado")
                Assert.True(grade.Rows.Count >= 2)
                Assert.Equal(DataGridViewContentAlignment.MiddleRight, grade.Columns(2).DefaultCellStyle.Alignment)
                ' A filter that finds nothing leaves nothing to pick.
                Ctl(Of TextBox)(dlg, "txtFiltro").Text = marca & " nada"
                Ctl(Of Button)(dlg, "btPesquisar").PerformClick()
                Assert.Equal(0, grade.Rows.Count)
                ' With the grid empty, Enter has no row to return, so the dialog must stay open
                ' and the owner's description must stay empty.
                Tecla(grade, Keys.Enter)
                Assert.False(dlg.IsDisposed)
                Assert.Equal("", Item(Of TextBox)(frm, "txtDescricao").Text)
                Ctl(Of TextBox)(dlg, "txtFiltro").Text = marca
                Ctl(Of Button)(dlg, "btPesquisar").PerformClick()
                ' The ids must come back in insertion order, A before B. The test passes only if
                ' the dialog lists these rows in that order.
                Assert.Equal({id1, id2}, grade.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells(0).Value)))
                grade.CurrentCell = grade.Rows(1).Cells(0)
                ' The event arguments (column 1, row 1) point at the same row as the current cell
                ' set just above. Row 1 is the "B" row, inserted second, and choosing it closes
                ' the dialog.
                Evento(grade, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, 1))
                Assert.True(dlg.IsDisposed)
                Assert.Equal(marca & " B", Item(Of TextBox)(frm, "txtDescricao").Text)
            End Sub)
    End Sub
End Class
