''' <summary>The registers and small screens the main window opens.</summary>
Public Class CadastrosTests
    ''' <summary>Reloads the database's schema and seed before each test.</summary>
    Public Sub New()
        Ui.ResetDb()
    End Sub

    ''' <summary>Runs the action on the first visible form of type T (a dialog opened after this call).</summary>
    Private Shared Sub Quando(Of T As Form)(ByVal acao As Action(Of T))
        ' Quando must be called before the click that opens the dialog, since that click blocks
        ' while the dialog is modal. The timer is stopped before acao runs, so acao runs only once
        ' even if its own message boxes keep the timer's loop running.
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                If f Is Nothing Then Return
                                tm.Stop()
                                acao(f)
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>Calls a form's private event handler, as the event would.</summary>
    Private Shared Sub Disparar(ByVal f As Form, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        ' The handler is found by exact name among the form's non-public instance methods and is
        ' given the form as sender. A misspelled name makes GetMethod return Nothing, and the
        ' Invoke call then fails. When e is omitted, EventArgs.Empty is passed.
        f.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {f, If(e, EventArgs.Empty)})
    End Sub

    <Fact>
    Public Sub Clientes_PesquisaEIncluiComBanco()
        Ui.Run(Sub()
                   Dim msgs = Ui.Responder()
                   ' This is the project's default instance of the form, not a new one.
                   Dim sel = Global.CYVELIA.My.MyProject.Forms.frmClientesSeleciona
                   sel.Show()
                   sel.txtRazaoSocial.Text = "segundo"
                   sel.btnPesquisar.PerformClick()
                   ' Searching by the partial name "segundo" finds one client, whose code 1002 is
                   ' in column 1.
                   Assert.Equal(1, sel.lstClientes.ListCount)
                   Assert.Equal("1002", sel.lstClientes.Columns(1).Text)
                   ' The filling and saving happen inside the tick, because the Adicionar click
                   ' that opens frmClientes blocks until that form closes.
                   Quando(Of frmClientes)(Sub(f)
                                              f.txtCodCliente.Text = "2001"
                                              ' The stored name must still contain the apostrophe,
                                              ' as checked against Entidades at the end.
                                              f.txtRazaoSocial.Text = "LOJA D'ÁGUA LTDA"
                                              f.txtCNPJ.Text = "44.444.444/0001-94"
                                              ' The final check shows that bank index 2 is stored
                                              ' as BRADESCO, the CNPJ is stored with digits only,
                                              ' and Ativo is S.
                                              f.cmbBanco.SelectedIndex = 2
                                              f.txtAgencia.Text = "0001"
                                              f.txtConta.Text = "123-4"
                                              f.btnGravar.PerformClick()
                                              f.Close()
                                          End Sub)
                   sel.btnAdicionar.PerformClick()
                   Assert.Contains("Cliente cadastrado com sucesso!", msgs)
               End Sub)
        Dim r = Ui.Sql("select RazaoSocial, CNPJ, Banco, Ativo from Entidades where CodEnt = 2001").Rows(0)
        Assert.Equal("LOJA D'ÁGUA LTDA|44444444000194|BRADESCO|S", String.Join("|", r.ItemArray))
    End Sub

    <Fact>
    Public Sub Clientes_CodigoRepetidoECampoVazio()
        Ui.Run(Sub()
                   Dim msgs = Ui.Responder()
                   Dim f As New frmClientes
                   f.Show()
                   ' The first Gravar, with every field empty, asks for the code. The second uses
                   ' code 1001, which is already taken, and its message names that client.
                   ' Entidades keeps its 3 rows, so neither attempt saved.
                   f.btnGravar.PerformClick()
                   f.txtCodCliente.Text = "1001" : f.txtRazaoSocial.Text = "X" : f.txtCNPJ.Text = "1"
                   f.cmbBanco.SelectedIndex = 1 : f.txtAgencia.Text = "1" : f.txtConta.Text = "1"
                   f.btnGravar.PerformClick()
                   Assert.Equal(2, msgs.Count)
                   Assert.Contains("Informe o código do cliente", msgs(0))
                   Assert.Contains("1001 - MERCADO PRIMEIRO LTDA", msgs(1))
               End Sub)
        Assert.Equal(3, Ui.Sql("select id from Entidades").Rows.Count)
    End Sub

    <Fact>
    Public Sub Bancos_IncluiEAtualizaLista()
        Ui.Run(Sub()
                   Dim msgs = Ui.Responder()
                   Dim sel = Global.CYVELIA.My.MyProject.Forms.frmBancosSeleciona
                   sel.Show()
                   Assert.Equal(3, sel.lstBancos.ListCount)
                   Quando(Of frmBancos)(Sub(f)
                                            ' The first Gravar, with no code entered, only warns.
                                            ' The second saves, and the list grows from 3 to 4
                                            ' once the dialog closes.
                                            f.btnGravar.PerformClick()
                                            f.txtCodBanco.Text = "104"
                                            f.txtNomeBanco.Text = "CAIXA"
                                            f.btnGravar.PerformClick()
                                            f.Close()
                                        End Sub)
                   sel.btnAdicionar.PerformClick()
                   Assert.Equal({"Informe o código do banco!!", "Banco Cadastrado com sucesso!"}, msgs)
                   Assert.Equal(4, sel.lstBancos.ListCount)
               End Sub)
        Assert.Equal(1, Ui.Sql("select id from tbl_bancos where numero = '104' and nomeBanco = 'CAIXA'").Rows.Count)
    End Sub

    <Fact>
    Public Sub Industrias_IncluiEAtualizaLista()
        Ui.Run(Sub()
                   Dim msgs = Ui.Responder()
                   Dim sel = Global.CYVELIA.My.MyProject.Forms.frmIndustriasSeleciona
                   sel.Show()
                   Assert.Equal(2, sel.lstIndustrias.ListCount)
                   Quando(Of frmIndustrias)(Sub(f)
                                                f.txtCodIndustria.Text = "503"
                                                f.txtNomeIndustria.Text = "INDUSTRIA GAMA"
                                                f.btnGravar.PerformClick()
                                                f.Close()
                                            End Sub)
                   sel.btnAdicionar.PerformClick()
                   Assert.Equal({"Industria Cadastrada com Sucesso!"}, msgs)
                   Assert.Equal(3, sel.lstIndustrias.ListCount)
               End Sub)
        Assert.Equal(1, Ui.Sql("select id from Industrias where CodIndustria = 503").Rows.Count)
    End Sub

    <Fact>
    Public Sub AlteraEquipe_MoveSoComSim()
        Ui.Run(Sub()
                   Dim msgs = Ui.Responder(xMsgBox.enRetorno.Botao2)
                   Dim f = Global.CYVELIA.My.MyProject.Forms.frmAlteraEquipe
                   f.Show()
                   ' The supervisor is chosen by typing the name read from tbl_usuarios, and that
                   ' loads the supervisor's 2 representatives.
                   f.cmbSupAtual.Text = CStr(Ui.Sql("select nome from tbl_usuarios where id = 3").Rows(0)(0))
                   Assert.Equal(2, f.lstSupAtual.ListCount)
                   f.cmbSupAlteracao.SelectedIndex = 1
                   Assert.Equal("20", f.cmbSupAlteracao.Columns(0).Text)
                   f.lstSupAtual.Row = 1
                   ' Column 2 of the current row holds the user id, which the SQL checks below
                   ' use.
                   Dim id As String = f.lstSupAtual.Columns(2).Text
                   f.btnMoveAtual.PerformClick()
                   ' After the first click the representative's supervisor column still reads 10.
                   ' After the second click it reads the target's code 20, and the new team lists
                   ' 2.
                   Assert.Equal("10", CStr(Ui.Sql("select supervisor from tbl_usuarios where id = " & id).Rows(0)(0)))
                   f.btnMoveAtual.PerformClick()
                   Assert.Equal("20", CStr(Ui.Sql("select supervisor from tbl_usuarios where id = " & id).Rows(0)(0)))
                   Assert.Equal(2, f.lstEquipeNova.ListCount)
                   Assert.Contains("Representante alterado de equipe com sucesso!", msgs)
                   f.lstSupAtual.Row = 0
                   ' Moving the last remaining representative empties the current team's list.
                   f.btnMoveAtual.PerformClick()
                   Assert.Equal(0, f.lstSupAtual.ListCount)
               End Sub)
        ' This test moves a representative between teams, so the seed is reloaded for whatever
        ' runs next.
        Ui.ResetDb()
    End Sub

    <Fact>
    Public Sub AtualizaClientes_GravaEmailConfirmado()
        ' The existing mail files are taken first, so the new message is found by
        ' Except(...).Single().
        Dim antes As String() = IO.Directory.GetFiles(IO.Path.Combine(Ui.Stubs, "mail"))
        Ui.Run(Sub()
                   Dim msgs = Ui.Responder()
                   Dim f = Global.CYVELIA.My.MyProject.Forms.frmAtualizaClientes
                   f.Show()
                   f.txtCodCliente.Text = "1003"
                   ' The LostFocus handlers are invoked directly because focus never moves in the
                   ' test.
                   Disparar(f, "txtCodCliente_LostFocus")
                   Assert.Equal("EMPORIO TERCEIRO ME", f.txtRazaoSocial.Text)
                   Assert.Equal("Cliente sem e-mail cadastrado.", f.lblVerbasDigitais.Text)
                   ' Three messages are expected in order: the incomplete address is rejected, the
                   ' mismatched confirmation is flagged, and the matching pair is accepted.
                   f.txtEmailCliente.Text = "compras@"
                   Disparar(f, "txtEmailCliente_LostFocus")
                   f.txtEmailCliente.Text = "compras@emporio.example"
                   Disparar(f, "txtEmailCliente_LostFocus")
                   f.txtEmailClienteConf.Text = "compra@emporio.example"
                   Disparar(f, "txtEmailClienteConf_LostFocus")
                   f.txtEmailClienteConf.Text = "compras@emporio.example"
                   Disparar(f, "txtEmailClienteConf_LostFocus")
                   f.btnAtualizaEmailDigital.PerformClick()
                   Assert.Equal(3, msgs.Count)
                   Assert.Contains("não é um e-mail válido", msgs(0))
                   Assert.Contains("está diferente do email principal", msgs(1))
                   Assert.StartsWith("Parabéns! compras@emporio.example", msgs(2))
               End Sub)
        Dim r = Ui.Sql("select EmailVerbaDig, EmailEnviado, EmailConfirmado from Entidades where CodEnt = 1003").Rows(0)
        ' The address is saved, while EmailEnviado and EmailConfirmado both stay N.
        Assert.Equal("compras@emporio.example|N|N", String.Join("|", r.ItemArray))
        Dim mail = IO.File.ReadAllText(IO.Directory.GetFiles(IO.Path.Combine(Ui.Stubs, "mail")).Except(antes).Single())
        Assert.Contains("To: compras@emporio.example", mail)
        ' The body starts after the first blank line that ends the headers.
        ' Convert.FromBase64String skips the CR/LF whitespace it contains, and the bytes are read
        ' as UTF-8.
        Dim corpo = Text.Encoding.UTF8.GetString(Convert.FromBase64String(mail.Substring(mail.IndexOf(vbCrLf & vbCrLf))))
        Assert.Matches("confirmacao\.php\?chave=\w{8}33333333000193'", corpo)
    End Sub

    <Fact>
    Public Sub VerbasNaoIdentificadas_ListaVeEIdentifica()
        ' The file is deleted first, so Aguardar sees only this run's write.
        Dim abertos As String = IO.Path.Combine(Ui.Stubs, "opened.txt")
        If IO.File.Exists(abertos) Then IO.File.Delete(abertos)
        Ui.Run(Sub()
                   Dim msgs = Ui.Responder()
                   ' Signing in as this user opens FrmVerbasNaoIdentificadas by itself, and Single
                   ' requires exactly one such form.
                   Ui.Entrar("comprovantes@empresaa.example", "senha6")
                   Dim f = Application.OpenForms.OfType(Of FrmVerbasNaoIdentificadas)().Single()
                   ' Control's protected OnKeyPress and OnValidating are called through
                   ' reflection, so the text boxes raise their real events.
                   Dim protegido = Function(nome As String) GetType(Control).GetMethod(nome, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                   ' A comma typed into the empty value box is refused, so the text stays empty.
                   protegido("OnKeyPress").Invoke(f.txtValorVerba, {New KeyPressEventArgs(","c)})
                   Assert.Equal("", f.txtValorVerba.Text)
                   f.BtnSelecionarComprovantes.PerformClick()
                   Assert.Equal(3, f.lstNaoIdentificados.Rows.Count)
                   ' Typing in the client filter narrows the comprovantes from 3 to 1.
                   f.txtClienteNaoIdentificados.Text = "SEG"
                   Assert.Equal(1, f.lstNaoIdentificados.Rows.Count)
                   f.rdVerde.Checked = True
                   Assert.Equal({"2", "3"}, f.lstVerbas.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).OrderBy(Function(s) s))
                   f.lstNaoIdentificados.Rows(0).Selected = True
                   ' The click is simulated on column 1 of row 0, the row just selected.
                   Disparar(f, "LstNaoIdentificados_CellClick", New DataGridViewCellEventArgs(1, 0))
                   f.BtnVisualizarPDF.PerformClick()
                   ' Aguardar polls until opened.txt appears, because the comprovante is opened
                   ' outside the form's own call.
                   Assert.True(Ui.Aguardar(Function() IO.File.Exists(abertos)))
                   f.lstVerbas.ClearSelection()
                   f.lstVerbas.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = "2").Selected = True
                   f.BtnIdentificarVerbas.PerformClick()
                   ' Identifying asks for confirmation, then reports success, and the comprovante
                   ' leaves the pending list.
                   Assert.Equal({"Confirma a Identificação das Verbas Selecionadas com o Comprovante Selecionado ?", "Verba Identificada com Sucesso !"}, msgs)
                   Assert.Equal(0, f.lstNaoIdentificados.Rows.Count)
                   ' The malformed CNPJ fails validation, and its message is the last one
                   ' recorded.
                   f.TxtCNPJ.Text = "11.222.333/000 18"
                   protegido("OnValidating").Invoke(f.TxtCNPJ, {New ComponentModel.CancelEventArgs()})
                   Assert.Equal("CNPJ Inválido!!!", msgs.Last())
                   Ui.Entrar("supervisor2@empresaa.example", "senha8")
                   ' A fresh instance is created for the second user, whose search finds a single
                   ' comprovante.
                   Dim semClientes As New FrmVerbasNaoIdentificadas
                   semClientes.Show()
                   semClientes.BtnSelecionarComprovantes.PerformClick()
                   Assert.Equal(1, semClientes.lstNaoIdentificados.Rows.Count)
               End Sub)
        ' The opened target names the same file that tbl_pedverbas and Comprovantes now reference
        ' for verba 2.
        Assert.Equal("http://verbas.empresa.example/comprovantes/comprovante_1002_200.pdf", IO.File.ReadAllText(abertos).Trim())
        Assert.Equal(1, Ui.Sql("select id from tbl_pedverbas where id = 2 and comprovante like '%comprovante_1002_200.pdf' and dtPgto is not null").Rows.Count)
        Assert.Equal(2, CInt(Ui.Sql("select IdVerba from Comprovantes where Arquivo = 'comprovante_1002_200.pdf'").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub Upload_EnviaPorFtpEAvisaPorEmail()
        Dim destino As String = IO.Path.Combine(Ui.Stubs, "ftp", "web", "verbas", "comprovantes", "ArquivoMensal")
        Dim antes As Integer = IO.Directory.GetFiles(IO.Path.Combine(Ui.Stubs, "mail")).Length
        ' The temp file only needs a PDF-like header, and its content is compared byte for byte
        ' after the upload.
        Dim pdf As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(pdf, "%PDF-1.4 comprovante")
        Ui.Run(Sub()
                   Dim msgs = Ui.Responder()
                   Dim f = Global.CYVELIA.My.MyProject.Forms.frmUpload
                   f.Show()
                   ' Tag holds the full path and Text only the file name.
                   f.lblArquivo.Tag = pdf
                   f.lblArquivo.Text = IO.Path.GetFileName(pdf)
                   f.btnEnviar.PerformClick()
                   Assert.Equal({"Envio Finalizado com Sucesso"}, msgs)
               End Sub)
        ' The newest Arquivo*.pdf in the upload folder is taken as the file just sent.
        Dim enviado = New IO.DirectoryInfo(destino).GetFiles("Arquivo*.pdf").OrderBy(Function(a) a.LastWriteTime).Last()
        Assert.Equal("%PDF-1.4 comprovante", IO.File.ReadAllText(enviado.FullName))
        Dim mails = New IO.DirectoryInfo(IO.Path.Combine(Ui.Stubs, "mail")).GetFiles().OrderBy(Function(a) a.Name).ToList()
        ' Exactly one mail is added, and it names the uploaded file.
        Assert.Equal(antes + 1, mails.Count)
        Assert.Contains(enviado.Name, IO.File.ReadAllText(mails.Last().FullName))
        IO.File.Delete(pdf)
    End Sub

    <Fact>
    Public Sub Logs_ListaEFiltraPorVerba()
        Ui.Run(Sub()
                   Dim f = Global.CYVELIA.My.MyProject.Forms.frmLogs
                   f.Show()
                   ' All 6 seeded logs are listed with 4 columns. Filtering by verba 4 leaves the
                   ' single rejection entry.
                   Assert.Equal(6, f.lstLogs.ListCount)
                   Assert.Equal(4, f.lstLogs.Columns.Count)
                   Assert.Equal("7", f.lstLogs.Columns(1).Text)
                   f.txtIdVerba.Text = "4"
                   f.btnPesquisar.PerformClick()
                   Assert.Equal(1, f.lstLogs.ListCount)
                   Assert.StartsWith("Verba Reprovada: 4", f.lstLogs.Columns(3).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub WhatsApp_GravaCelularDeDezDigitos()
        ' The shared CodRepresentante is set before the form opens. The result is checked on
        ' tbl_usuarios row 5.
        Conexao.CodRepresentante = 101
        Ui.Run(Sub()
                   Dim msgs = Ui.Responder()
                   Dim f As New frmWhatsApp
                   f.Show()
                   ' The short number is rejected with the format hint, and the formatted number
                   ' is saved as typed, including its punctuation.
                   f.txtWhatsApp.Text = "119555"
                   f.btnAtualizar.PerformClick()
                   f.txtWhatsApp.Text = "(11) 95555-0101"
                   f.btnAtualizar.PerformClick()
                   Assert.Equal({"Preencha corretamente seu telefone: (xx) xxxx-xxxxx", "Cadastro Atualizado com sucesso!"}, msgs)
               End Sub)
        Assert.Equal("(11) 95555-0101", CStr(Ui.Sql("select Celular from tbl_usuarios where id = 5").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub Suporte_MostraContatos()
        Ui.Run(Sub()
                   Dim f = Global.CYVELIA.My.MyProject.Forms.frmSuporte
                   f.Show()
                   Assert.True(f.Label1.Visible)
                   Assert.Equal("(00) 9 0000-0000", f.Label1.Text)
               End Sub)
    End Sub
End Class
