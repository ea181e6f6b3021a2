Partial Module dsCorretoraCentral
    Function inclui_dados(ByVal wc_tiposaida As String, _
    ByVal dsCentral As DataSet, _
    ByVal dsCorretoraCentral As DataSet)
        '&---------------------------------------------------------------------------------
        '& Começo dos bloco de declaração das variáveis
        '&---------------------------------------------------------------------------------
        '*** Datasets
        Dim dsOrcamento As DataSet
        Dim wdt_cores As DataTable
        Dim wdt_itens As DataTable
        Dim wdt_coberturas As DataTable
        Dim wdt_CoberturasItem As DataTable
        Dim wdt_franqre As DataTable
        Dim wdt_clausulas As DataTable
        Dim wdt_formas As DataTable
        Dim wdt_obs As DataTable
        Dim wdt_obsitem As DataTable
        Dim wdt_ramos As DataTable
        Dim wdt_produtores As DataTable
        Dim wdt_bonus As DataTable
        Dim wdt_controle As DataTable


        'DataAdapters
        Dim dao As OleDb.OleDbDataAdapter

        'Strings
        Dim wc_desdobr As String = ""
        Dim wc_itemcobertura As String = ""
        Dim wc_registro As String

        'Integers
        Dim wi_ordem As Integer = 0

        Dim wi_ind1 As Integer
        Dim wi_ind2 As Integer

        'Boolean
        Dim wbl_existerow As Boolean
        Dim wbl_existerowobs As Boolean
        Dim wbl_Logo As Boolean
        Dim wbl_repetido As Boolean

        Dim wbl_LogoNaSeguradora As Boolean


        'files
        Dim wFi_Logo As IO.FileInfo
        Dim wFi_LogoCorretora As IO.FileInfo

        'Byte
        Dim wb_Ind As Byte

        'singles
        Dim ws_tot1 As Single
        Dim ws_tot2 As Single
        Dim ws_tot3 As Single
        Dim ws_tot4 As Single
        Dim ws_tot5 As Single
        Dim ws_tot6 As Single
        '&---------------------------------------------------------------------------------
        '& Fim dos bloco de declaração das variáveis
        '&---------------------------------------------------------------------------------

        '&---------------------------------------------------------------------------------
        '& Começo do bloco de esvaziamento das tabelas do dataset de relatório do Cristal
        '&---------------------------------------------------------------------------------
        For wi_ind1 = 0 To dsCentral.Tables.Count - 1
            dsCentral.Tables(wi_ind1).Rows.Clear()
        Next
        '&---------------------------------------------------------------------------------
        '& Fim do bloco de esvaziamento das tabelas do dataset de relatório do Cristal
        '&---------------------------------------------------------------------------------

        '&---------------------------------------------------------------------------------
        '& Começo do bloco de declaração das tabelas dos datasets auxiliares
        '&---------------------------------------------------------------------------------
        dsAux.Tables.Clear()

        wdt_cores = New DataTable
        wdt_cores.TableName = "cores"
        dsAux.Tables.Add(wdt_cores)

        wdt_itens = New DataTable
        wdt_itens.TableName = "itens"
        dsAux.Tables.Add(wdt_itens)

        wdt_coberturas = New DataTable
        wdt_coberturas.TableName = "coberturas"
        dsAux.Tables.Add(wdt_coberturas)

        wdt_CoberturasItem = New DataTable
        wdt_CoberturasItem.TableName = "CoberturasItem"
        dsAux.Tables.Add(wdt_CoberturasItem)

        wdt_franqre = New DataTable
        wdt_franqre.TableName = "franqre"
        dsAux.Tables.Add(wdt_franqre)

        wdt_clausulas = New DataTable
        wdt_clausulas.TableName = "clausulas"
        dsAux.Tables.Add(wdt_clausulas)

        wdt_formas = New DataTable
        wdt_formas.TableName = "Formas"
        dsAux.Tables.Add(wdt_formas)

        wdt_obs = New DataTable
        wdt_obs.TableName = "obs"
        dsAux.Tables.Add(wdt_obs)

        wdt_obsitem = New DataTable
        wdt_obsitem.TableName = "obsitem"
        dsAux.Tables.Add(wdt_obsitem)

        wdt_ramos = New DataTable
        wdt_ramos.TableName = "ramos"
        dsAux.Tables.Add(wdt_ramos)

        wdt_produtores = New DataTable
        wdt_produtores.TableName = "produtores"
        dsAux.Tables.Add(wdt_produtores)

        wdt_bonus = New DataTable
        wdt_bonus.TableName = "bonus"
        dsAux.Tables.Add(wdt_bonus)

        wdt_controle = New DataTable
        wdt_controle.TableName = "controle"
        dsAux.Tables.Add(wdt_controle)
        '&---------------------------------------------------------------------------------
        '& Fim do bloco de declaração das tabelas dos datasets auxiliares
        '&---------------------------------------------------------------------------------

        '&---------------------------------------------------------------------------------
        '& Começo do bloco de preenchimento das tabelas do dataset de relatório do Cristal
        '& **************************************************************************************
        '& Objeto: Corretora
        '&---------------------------------------------------------------------------------

        With dsCorretoraCentral.Tables(0).Rows(0)
            dsCentral.Tables("Corretora").Rows.Add()
            dsCentral.Tables("Corretora").Rows(0)("nome") = .Item("nome")
            dsCentral.Tables("Corretora").Rows(0)("endereco") = .Item("endereco")
            dsCentral.Tables("Corretora").Rows(0)("cidade") = Trim(.Item("cidade")) & " - " & Trim(.Item("estado")) & " - " & Trim(.Item("cep"))
            dsCentral.Tables("Corretora").Rows(0)("site") = .Item("website")
            If Not IsDBNull(.Item("aumentofonte")) Then
                wn_aumentofonte = .Item("aumentofonte")
            End If

            'os 5 próximos selects do if verificam se o tipo de saida é e-mail 
            ' (p/ envia como arquivo do excel na pasta anterior)
            ' e se realmente tem o nomelogoE pois existia a situação em que o nomelogoe vinha em branco
            ' por exemplo quando era banco de dados velho, veio na atualização para esta versão, e 
            ' nestes casos estava dando erro e gravando o campo nomelogoe com o valor do campo nomelogoi
            If wc_tiposaida = "E" And (Trim(dsCorretoraCentral.Tables(0).Rows(0).Item("nomelogoe")) <> "") Then
                wFi_LogoCorretora = New IO.FileInfo(VariaveisPublicas.wc_curdir & "\LogoCorretora\" & dsCorretoraCentral.Tables(0).Rows(0).Item("nomelogoe"))
                If wFi_LogoCorretora.Exists Then
                    dsCentral.Tables("Corretora").Rows(0)("logo") = VariaveisPublicas.wc_curdir & "\LogoCorretora\" & dsCorretoraCentral.Tables(0).Rows(0).Item("nomelogoe")
                Else
                    dsCentral.Tables("Corretora").Rows(0)("logo") = ""
                End If
                dsCentral.Tables("corretora").Rows(0).Item("usarlogo") = 1


            Else
                Select Case .Item("usarlogo")
                    Case 0
                        dsCentral.Tables("Corretora").Rows(0)("cabl1texto") = .Item("cabl1texto")
                        dsCentral.Tables("Corretora").Rows(0)("cabl2texto") = .Item("cabl2texto")
                        dsCentral.Tables("Corretora").Rows(0)("cabl3texto") = .Item("cabl3texto")

                        dsCentral.Tables("Corretora").Rows(0)("cabl1negrito") = .Item("cabl1negrito")
                        dsCentral.Tables("Corretora").Rows(0)("cabl2negrito") = .Item("cabl2negrito")
                        dsCentral.Tables("Corretora").Rows(0)("cabl3negrito") = .Item("cabl3negrito")

                        dsCentral.Tables("Corretora").Rows(0)("cabl1italico") = .Item("cabl1italico")
                        dsCentral.Tables("Corretora").Rows(0)("cabl2italico") = .Item("cabl2italico")
                        dsCentral.Tables("Corretora").Rows(0)("cabl3italico") = .Item("cabl3italico")

                        dsCentral.Tables("Corretora").Rows(0)("cabl1fonte") = .Item("cabl1fonte")
                        dsCentral.Tables("Corretora").Rows(0)("cabl2fonte") = .Item("cabl2fonte")
                        dsCentral.Tables("Corretora").Rows(0)("cabl3fonte") = .Item("cabl3fonte")

                    Case 1
                        wFi_Logo = New IO.FileInfo(VariaveisPublicas.wc_curdir & "\LogoCorretora\" & dsCorretoraCentral.Tables(0).Rows(0).Item("nomelogo"))
                        If wFi_Logo.Exists Then
                            dsCentral.Tables("Corretora").Rows(0)("logo") = VariaveisPublicas.wc_curdir & "\LogoCorretora\" & dsCorretoraCentral.Tables(0).Rows(0).Item("nomelogo")
                        Else
                            dsCentral.Tables("Corretora").Rows(0)("logo") = ""
                        End If

                    Case 2
                        dsCentral.Tables("Corretora").Rows(0)("logo") = ""
                        dsCentral.Tables("Corretora").Rows(0)("medidacabecalho") = .Item("medidacabecalho")
                        dsCentral.Tables("Corretora").Rows(0)("medidarodape") = .Item("medidarodape")
                End Select

                dsCentral.Tables("corretora").Rows(0).Item("usarlogo") = .Item("usarlogo")

            End If

        End With

        '&---------------------------------------------------------------------------------
        '& Fim do bloco de preenchimento das tabelas do dataset de relatório do Cristal
        '&---------------------------------------------------------------------------------

        '& **************************************************************************************
        '& **************************************************************************************
        '& **************************************************************************************
        '& Fim do objeto Corretora
        '& **************************************************************************************
        '& **************************************************************************************
        '& **************************************************************************************

        '& **************************************************************************************
        '& **************************************************************************************
        '& **************************************************************************************
        '& Objeto: Orcamento
        '& **************************************************************************************
        '& **************************************************************************************
        '& **************************************************************************************

        dsOrcamento = New DataSet
        Dim wcmd_orcamento As New OleDb.OleDbCommand

        wcmd_orcamento.Connection = VariaveisPublicas.cn
        wcmd_orcamento.CommandText = "select trato.descricao as descr_trato,* from orcamento left join trato " & _
            "on orcamento.codtrato=trato.codigo where codorc=@pcodorc"
        wcmd_orcamento.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        wcmd_orcamento.Parameters("pcodorc").Value = VariaveisPublicas.wn_codorc
        dsOrcamento.Clear()

        '&---------------------------------------------------------------------------------
        '& Fim do bloco de preenchimento das tabelas do dataset dos dados auxiliares
        '&---------------------------------------------------------------------------------

        '&---------------------------------------------------------------------------------
        '& Começo do bloco de declaração dos commands que irao preencher as tabelas do dataset auxiliar
        '&---------------------------------------------------------------------------------

        Dim wcmd_corel As New OleDb.OleDbCommand

        wcmd_corel.Connection = VariaveisPublicas.cn
        wcmd_corel.CommandText = "select letratit,letrades,fundotit,fundodes,borda from cores where codigo=@pcodigo"
        wcmd_corel.Parameters.Add("pcodigo", OleDb.OleDbType.Integer)
        If wc_tiposaida = "I" Then
            wcmd_corel.Parameters("pcodigo").Value = frmCentraldeImpressao.dsCores.Tables(0).Rows(frmCentraldeImpressao.cmbCor.SelectedIndex).Item("codigo")
        Else
            wcmd_corel.Parameters("pcodigo").Value = frmCentraldeEmail.dsCores.Tables(0).Rows(frmCentraldeEmail.cmbCor.SelectedIndex).Item("codigo")
        End If

        Dim wds_orcitensinicio As New DataSet

        '*** Contem os itens
        Dim wcmd_orcitensinicio As New OleDb.OleDbCommand

        wcmd_orcitensinicio.Connection = VariaveisPublicas.cn
        wcmd_orcitensinicio.CommandText = "select seq,codproduto,orcpagto.tipoparcela,produto.descricao as descr_pro," & _
        "seguradoras.descricao as descr_seg,logoi,logoe,produto.seguradora as cod_seg,produto.obs1,produto.obs2," & _
        "produto.exibirnomeproduto,obsfranquia " & _
        "from (orcpagto inner join produto on orcpagto.codproduto=produto.codigo) inner join seguradoras " & _
        "on produto.seguradora=seguradoras.codigo where codorc=@pcodorc " & _
        "group by seq,codproduto,orcpagto.tipoparcela,produto.descricao,seguradoras.descricao,logoi,logoe,produto.seguradora,obs1,obs2,exibirnomeproduto,obsfranquia"
        wcmd_orcitensinicio.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        wcmd_orcitensinicio.Parameters("pcodorc").Value = VariaveisPublicas.wn_codorc
        wds_orcitensinicio.Clear()

        '*** Contem os itens
        Dim cmd_itens As New OleDb.OleDbCommand

        cmd_itens.Connection = VariaveisPublicas.cn
        cmd_itens.CommandText = "select * from orcitens where codorc=@pcodorc order by chave"
        cmd_itens.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd_itens.Parameters("pcodorc").Value = VariaveisPublicas.wn_codorc

        Dim cmd_coberturas As New OleDb.OleDbCommand

        cmd_coberturas.Connection = VariaveisPublicas.cn
        cmd_coberturas.CommandText = "select * from orccoberturas inner join coberturas on orccoberturas.codcobertura=coberturas.codigo where codorc=@pcodorc order by coberturas.ordem"
        cmd_coberturas.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd_coberturas.Parameters("pcodorc").Value = VariaveisPublicas.wn_codorc

        Dim cmd_coberturasitem As New OleDb.OleDbCommand

        cmd_coberturasitem.Connection = VariaveisPublicas.cn
        cmd_coberturasitem.CommandText = "select * from coberturasitem where codorc=@pcodorc order by chave"
        cmd_coberturasitem.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd_coberturasitem.Parameters("pcodorc").Value = VariaveisPublicas.wn_codorc

        Dim cmd_franqre As New OleDb.OleDbCommand

        cmd_franqre.Connection = VariaveisPublicas.cn
        cmd_franqre.CommandText = "select * from orcfranqre inner join coberturas on orcfranqre.codcobertura=coberturas.codigo " & _
            "where codorc=@pcodorc order by coberturas.ordem"
        cmd_franqre.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd_franqre.Parameters("pcodorc").Value = VariaveisPublicas.wn_codorc

        Dim cmd_clausulas As New OleDb.OleDbCommand

        cmd_clausulas.Connection = VariaveisPublicas.cn
        cmd_clausulas.CommandText = "select * from orcclausulas inner join clausulas on orcclausulas.codclausula=clausulas.codigo where codorc=@pcodorc order by clausulas.ordem"
        cmd_clausulas.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd_clausulas.Parameters("pcodorc").Value = VariaveisPublicas.wn_codorc

        Dim cmd_formas As New OleDb.OleDbCommand

        cmd_formas.Connection = VariaveisPublicas.cn
        If VariaveisPublicas.wn_tipoorcamento <> 4 Then
            cmd_formas.CommandText = "select * from orcpagto inner join formapag on orcpagto.codformapag=formapag.codigo " & _
            "where codorc=@pcodorc order by formapag.ordem"
        Else
            cmd_formas.CommandText = "select * from orcpagto inner join orcitens on orcpagto.codformapag=orcitens.chave " & _
            "where orcpagto.codorc=@pcodorc order by orcpagto.chave"
        End If
        cmd_formas.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd_formas.Parameters("pcodorc").Value = VariaveisPublicas.wn_codorc

        Dim cmd_obs As New OleDb.OleDbCommand

        cmd_obs.Connection = VariaveisPublicas.cn
        cmd_obs.CommandText = "select orcobs.codobs,observacoes.descricao from orcobs inner join observacoes on orcobs.codobs=observacoes.codobs where codorc=@pcodorc order by observacoes.ordem"
        cmd_obs.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd_obs.Parameters("pcodorc").Value = VariaveisPublicas.wn_codorc

        Dim cmd_obsitem As New OleDb.OleDbCommand

        cmd_obsitem.Connection = VariaveisPublicas.cn
        cmd_obsitem.CommandText = "select item,descr,obs from obsitem inner join orcitens on obsitem.coditem=orcitens.chave where obsitem.codorc=@pcodorc order by orcitens.chave"
        cmd_obsitem.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd_obsitem.Parameters("pcodorc").Value = VariaveisPublicas.wn_codorc

        Dim cmd_ramos As New OleDb.OleDbCommand

        cmd_ramos.Connection = VariaveisPublicas.cn
        cmd_ramos.CommandText = "select cabecalho1,cabecalho2 from ramos where codigo=@pcodigo"
        cmd_ramos.Parameters.Add("pcodigo", OleDb.OleDbType.Integer)

        Dim cmd_produtores As New OleDb.OleDbCommand

        cmd_produtores.Connection = VariaveisPublicas.cn
        cmd_produtores.CommandText = "select * from produtores where codigo=@pcodigo"
        cmd_produtores.Parameters.Add("pcodigo", OleDb.OleDbType.Integer)

        Dim cmd_combustiveis As New OleDb.OleDbCommand

        cmd_combustiveis.Connection = VariaveisPublicas.cnSuporte

        cmd_combustiveis.CommandText = "select descomb from Combustivel where codcomb=@pcodcomb"
        cmd_combustiveis.Parameters.Add("pcodcomb", OleDb.OleDbType.Integer)

        Dim cmd_update As New OleDb.OleDbCommand

        cmd_update.Connection = VariaveisPublicas.cn
        If wc_tiposaida = "I" Then
            cmd_update.CommandText = "update orcamento set corimp=@pcorimp where codorc=@pcodorc"
            cmd_update.Parameters.Add("pcorimp", OleDb.OleDbType.Integer)
            cmd_update.Parameters("pcorimp").Value = frmCentraldeImpressao.dsCores.Tables(0).Rows(frmCentraldeImpressao.cmbCor.SelectedIndex).Item("codigo")

        Else
            cmd_update.CommandText = "update orcamento set coremail=@pcoremail,txtinicioemail=@ptxtinicioemail where codorc=@pcodorc"
            cmd_update.Parameters.Add("pcoremail", OleDb.OleDbType.Integer)
            cmd_update.Parameters.Add("ptxtinicioemail", OleDb.OleDbType.VarChar)
            cmd_update.Parameters("pcoremail").Value = frmCentraldeEmail.dsCores.Tables(0).Rows(frmCentraldeEmail.cmbCor.SelectedIndex).Item("codigo")
            cmd_update.Parameters("ptxtinicioemail").Value = Trim(frmCentraldeEmail.txtMensagem.Text)
        End If
        cmd_update.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
        cmd_update.Parameters("pcodorc").Value = VariaveisPublicas.wn_codorc


        Dim cmd_historicoarq As New OleDb.OleDbCommand
        If wc_tiposaida = "I" Then
            cmd_historicoarq.Connection = VariaveisPublicas.cn
            cmd_historicoarq.CommandText = "insert into historicoarq (codorc,data,hora,tipo,destinatario,copia) values (@pcodorc,@pdata,@phora,2,'','')"
            cmd_historicoarq.Parameters.Add("pcodorc", OleDb.OleDbType.Integer)
            cmd_historicoarq.Parameters.Add("pdata", OleDb.OleDbType.Date)
            cmd_historicoarq.Parameters.Add("phora", OleDb.OleDbType.VarChar)
            cmd_historicoarq.Parameters("pcodorc").Value = VariaveisPublicas.wn_codorc
            cmd_historicoarq.Parameters("pdata").Value = Today
            cmd_historicoarq.Parameters("phora").Value = hora_atual()
        End If

        Dim cmd_apoiobonus As New OleDb.OleDbCommand

        cmd_apoiobonus.Connection = VariaveisPublicas.cn
        cmd_apoiobonus.CommandText = "select * from apoiobonus"

        Dim cmd_texto As New OleDb.OleDbCommand

        cmd_texto.Connection = VariaveisPublicas.cn
        cmd_texto.CommandText = "select textoforma from parametros"

        Dim cmd_controle As New OleDb.OleDbCommand

        cmd_controle.Connection = VariaveisPublicas.cn
        cmd_controle.CommandText = "select registro from controle"

        cn.Open()
        Try

            wc_textoforma = cmd_texto.ExecuteScalar

            cmd_update.ExecuteNonQuery()

            If wc_tiposaida = "I" Then
                cmd_historicoarq.ExecuteNonQuery()
            End If

            dao = New OleDb.OleDbDataAdapter(wcmd_orcamento)
            dao.Fill(dsOrcamento)

            dao = New OleDb.OleDbDataAdapter(wcmd_orcitensinicio)
            dao.Fill(wds_orcitensinicio)

            '*** Carrega os itens
            dao = New OleDb.OleDbDataAdapter(cmd_itens)
            dao.Fill(dsAux.Tables("itens"))

            '*** dsAux.Tables("coberturas") 
            dao = New OleDb.OleDbDataAdapter(cmd_coberturas)
            dao.Fill(dsAux.Tables("coberturas"))

            '*** dsAux.CoberturasItem") 
            dao = New OleDb.OleDbDataAdapter(cmd_coberturasitem)
            dao.Fill(dsAux.Tables("coberturasitem"))

            '*** dsAux.Tables("franqre") 
            dao = New OleDb.OleDbDataAdapter(cmd_franqre)
            dao.Fill(dsAux.Tables("franqre"))

            '*** dsAux.Tables("clausulas") 
            dao = New OleDb.OleDbDataAdapter(cmd_clausulas)
            dao.Fill(dsAux.Tables("clausulas"))

            '*** dsAux.Tables("formas") 
            dao = New OleDb.OleDbDataAdapter(cmd_formas)
            dao.Fill(dsAux.Tables("formas"))

            '*** Carrega as Cores
            dao = New OleDb.OleDbDataAdapter(wcmd_corel)
            dao.Fill(dsAux.Tables("cores"))

            '*** Carrega as observações
            dao = New OleDb.OleDbDataAdapter(cmd_obs)
            dao.Fill(dsAux.Tables("obs"))

            '*** Carrega as observações dos itens
            dao = New OleDb.OleDbDataAdapter(cmd_obsitem)
            dao.Fill(dsAux.Tables("obsitem"))

            '*** Carrega os ramos
            dao = New OleDb.OleDbDataAdapter(cmd_ramos)
            cmd_ramos.Parameters("pcodigo").Value = dsOrcamento.Tables(0).Rows(0).Item("codramo")
            dao.Fill(dsAux.Tables("ramos"))

            '*** Carrega os produtores
            dao = New OleDb.OleDbDataAdapter(cmd_produtores)
            cmd_produtores.Parameters("pcodigo").Value = dsOrcamento.Tables(0).Rows(0).Item("codprodutor")
            dao.Fill(dsAux.Tables("produtores"))

            '*** Carrega os bonus
            dao = New OleDb.OleDbDataAdapter(cmd_apoiobonus)
            dao.Fill(dsAux.Tables("bonus"))

            '*** Carrega os controle
            dao = New OleDb.OleDbDataAdapter(cmd_controle)
            dao.Fill(dsAux.Tables("controle"))
            wc_registro = dsAux.Tables("controle").Rows(0).Item("registro")

        Finally
            cn.Close()
        End Try

        wn_qtdcolunas = wds_orcitensinicio.Tables(0).Rows.Count

        '& ***************************************************************************
        '& Começo do tratamento do que irá ser passado do dsAux para o dsCentral
        '& ***************************************************************************

        '&---------------------------------------------------------------------------------
        '& Começo do bloco de preenchimento das tabelas do dataset de relatório do Cristal
        '& **************************************************************************************
        '& Objeto: Produtores
        '&---------------------------------------------------------------------------------

        With dsAux.Tables("produtores")

            If IsDBNull(.Rows(0).Item("falarcom")) Then
                dsCentral.Tables("Corretora").Rows(0)("produtor") = ""
            Else
                dsCentral.Tables("Corretora").Rows(0)("produtor") = .Rows(0).Item("falarcom")
            End If

            If IsDBNull(.Rows(0).Item("fones")) Then
                dsCentral.Tables("Corretora").Rows(0)("fone") = "Fone: " & Trim(dsCorretoraCentral.Tables(0).Rows(0).Item("FONE")) & " - Fax: " & dsCorretoraCentral.Tables(0).Rows(0).Item("FAX")
            Else
                Select Case .Rows(0).Item("fones")
                    Case ""
                        dsCentral.Tables("Corretora").Rows(0)("fone") = "Fone: " & Trim(dsCorretoraCentral.Tables(0).Rows(0).Item("FONE")) & " - Fax: " & dsCorretoraCentral.Tables(0).Rows(0).Item("FAX")
                    Case Else
                        dsCentral.Tables("Corretora").Rows(0)("fone") = .Rows(0).Item("fones")
                End Select
            End If

            If IsDBNull(.Rows(0).Item("email")) Then
                dsCentral.Tables("Corretora").Rows(0)("email") = Trim(dsCorretoraCentral.Tables(0).Rows(0).Item("EMAIL"))
            Else
                Select Case .Rows(0).Item("email")
                    Case ""
                        dsCentral.Tables("Corretora").Rows(0)("email") = Trim(dsCorretoraCentral.Tables(0).Rows(0).Item("EMAIL"))
                    Case Else
                        dsCentral.Tables("Corretora").Rows(0)("email") = .Rows(0).Item("email")
                End Select
            End If


        End With

        '&---------------------------------------------------------------------------------
        '& Fim do bloco de preenchimento das tabelas do dataset de relatório do Cristal
        '&---------------------------------------------------------------------------------

        '**************************************************************************************************
        '**************************************************************************************************

        '&---------------------------------------------------------------------------------
        '& Começo do bloco de preenchimento das tabelas do dataset de relatório do Cristal
        '& **************************************************************************************
        '& Objeto: Cores
        '&---------------------------------------------------------------------------------

        With dsAux.Tables("cores")
            dsCentral.Tables("Corretora").Rows(0)("corletratit") = .Rows(0).Item("letratit")
            dsCentral.Tables("Corretora").Rows(0)("corletrades") = .Rows(0).Item("letrades")
            dsCentral.Tables("Corretora").Rows(0)("corceltit") = .Rows(0).Item("fundotit")
            dsCentral.Tables("Corretora").Rows(0)("corceldes") = .Rows(0).Item("fundodes")

            If wc_tiposaida = "I" Then
                If frmCentraldeImpressao.chkGrid.Checked Then
                    dsCentral.Tables("Corretora").Rows(0)("corborda") = .Rows(0).Item("borda")
                Else
                    dsCentral.Tables("Corretora").Rows(0)("corborda") = "White"
                End If
            Else
                If frmCentraldeEmail.chkGrid.Checked Then
                    dsCentral.Tables("Corretora").Rows(0)("corborda") = .Rows(0).Item("borda")
                Else
                    dsCentral.Tables("Corretora").Rows(0)("corborda") = "White"
                End If
            End If
        End With

        '**************************************************************************************************
        '**************************************************************************************************

        dsCentral.Tables("Cliente").Rows.Add()

        With dsOrcamento.Tables(0).Rows(0)
            If dsOrcamento.Tables(0).Rows(0).Item("pessoa") = "F" Then
                If IsDBNull(.Item("descr_trato")) Then
                    dsCentral.Tables("Cliente").Rows(0)("Nome") = .Item("cliente")
                Else
                    dsCentral.Tables("Cliente").Rows(0)("Nome") = Trim(.Item("descr_trato")) & " " & Trim(.Item("cliente"))

                End If
            Else
                If IsDBNull(.Item("descr_trato")) Then
                    dsCentral.Tables("Cliente").Rows(0)("Nome") = .Item("cliente") & vbCrLf & .Item("responsavel") & vbCrLf & .Item("depto")
                Else
                    dsCentral.Tables("Cliente").Rows(0)("Nome") = .Item("cliente") & vbCrLf & Trim(.Item("descr_trato")) & " " & Trim(.Item("responsavel")) & vbCrLf & .Item("depto")

                End If
            End If
            dsCentral.Tables("Cliente").Rows(0)("Fone") = .Item("fone") & vbCrLf & .Item("fax")

            Select Case .Item("seguronovo")
                Case 0
                    dsCentral.Tables("Cliente").Rows(0)("Vencimento") = formatdate(.Item("vencimento"))
                Case 1
                    dsCentral.Tables("Cliente").Rows(0)("Vencimento") = "Seguro Novo"
                Case 2
                    dsCentral.Tables("Cliente").Rows(0)("Vencimento") = "Endosso"
            End Select

            dsCentral.Tables("Cliente").Rows(0)("Orcamento") = Trim(dsCorretoraCentral.Tables(0).Rows(0).Item("prefixo")) & .Item("codorc").ToString & vbCrLf & formatdate(.Item("dataorc"))
            dsCentral.Tables("Cliente").Rows(0)("Obs") = .Item("obs")
            wc_obs = .Item("obs")
        End With

        '&---------------------------------------------------------------------------------
        '& Começo do bloco de preenchimento das tabelas do dataset de relatório do Cristal
        '& **************************************************************************************
        '& Objeto: Itens
        '&---------------------------------------------------------------------------------

        Dim wrow As DataRow

        For wi_ind1 = 0 To dsAux.Tables("itens").Rows.Count - 1

            wrow = dsAux.Tables("itens").Rows(wi_ind1)

            Select Case wn_tipoorcamento
                Case 1

                    dsCentral.Tables("Veiculo").Rows.Add()
                    wc_desdobr = wrow.Item("item") & " - " & Trim(wrow.Item("descr"))
                    wc_itemcobertura = wrow.Item("item") & " - " & Trim(wrow.Item("descr"))

                    If wrow.Item("anofab") <> "" And wrow.Item("anomod") <> "" Then
                        wc_desdobr = wc_desdobr & " - " & wrow.Item("anofab") & "/" & wrow.Item("anomod")
                    ElseIf wrow.Item("anofab") <> "" Then
                        wc_desdobr = wc_desdobr & " - " & wrow.Item("anofab")
                    Else
                        wc_desdobr = wc_desdobr & " - " & wrow.Item("anomod")
                    End If
                    If wrow.Item("chkZero") = 1 Then
                        wc_desdobr = wc_desdobr & " - Okm"
                    End If

                    If wrow.Item("portas") <> "" Then
                        wc_desdobr = wc_desdobr & " - " & wrow.Item("portas") & "p"
                    End If

                    If wrow.Item("codcomb") <> 0 Then
                        cnSuporte.Open()
                        cmd_combustiveis.Parameters("pcodcomb").Value = wrow.Item("codcomb")
                        wc_desdobr = wc_desdobr & " - " & cmd_combustiveis.ExecuteScalar
                        cnSuporte.Close()
                    End If

                    If Trim(wrow.Item("placa")) <> "-" And Trim(wrow.Item("placa")) <> "" Then
                        wc_desdobr = wc_desdobr & " - Placa: " & wrow.Item("placa")
                    End If

                    If valor(wrow.Item("vlfipe")) <> 0 Then
                        wc_desdobr = wc_desdobr & " - Valor FIPE: R$ " & Format(wrow.Item("vlfipe"), "###,##0.00")
                    End If

                    If wrow.Item("codbonus") <> "" And wrow.Item("codbonus") <> "X" Then
                        If wrow.Item("codbonus") = "21" Then
                            wc_desdobr = wc_desdobr & " - Sem Bônus"
                        Else
                            wc_desdobr = wc_desdobr & " - Bônus " & ver_bonus(wrow.Item("codbonus"))
                        End If
                    End If

                    dsCentral.Tables("Veiculo").Rows(wi_ind1).Item("Descricao") = wc_desdobr

                Case 2
                    dsCentral.Tables("Veiculo").Rows.Add()
                    wc_desdobr = wrow.Item("item") & " - " & Trim(wrow.Item("descr"))
                    wc_itemcobertura = wrow.Item("item") & " - " & Trim(wrow.Item("descr"))

                    dsCentral.Tables("Veiculo").Rows(wi_ind1).Item("Descricao") = wc_desdobr

                Case 3, 4
                    dsCentral.Tables("Vida").Rows.Add()

                    wc_itemcobertura = Trim(wrow.Item("descr"))

                    dsCentral.Tables("Vida").Rows(wi_ind1).Item("Descricao") = Trim(wrow.Item("descr"))
                    If Trim(wrow.Item("nascimento")) <> "" Then
                        dsCentral.Tables("Vida").Rows(wi_ind1).Item("Nascimento") = wrow.Item("nascimento")
                    Else
                        dsCentral.Tables("Vida").Rows(wi_ind1).Item("Nascimento") = ""
                    End If
                    dsCentral.Tables("Vida").Rows(wi_ind1).Item("Idade") = wrow.Item("idade")

            End Select

            If dsOrcamento.Tables(0).Rows(0).Item("tipocobertura") = 2 Then
                dsCentral.Tables("coberturaitem").Rows.Add()

                '*** a coluna tem o nome itemcobertura e não itemdescricao porque o objeto no relatório foi primeiramente montado para outra finalidade e teve que ser aproveitado de outra forma.
                dsCentral.Tables("coberturaitem").Rows(wi_ind1).Item("itemcobertura") = wc_itemcobertura

                '*** Esse for acha a coberturasitens de um item de orcamento e armazena numa das linhas da tabela de relatorio cristal 
                For wi_ind2 = 0 To dsAux.Tables("coberturasitem").Rows.Count - 1
                    If wrow.Item("chave") = dsAux.Tables("coberturasitem").Rows(wi_ind2).Item("coditem") Then
                        dsCentral.Tables("coberturaitem").Rows(wi_ind1).Item("cobertura") = dsAux.Tables("coberturasitem").Rows(wi_ind2).Item("cobertura")
                        Exit For
                    End If
                Next

            End If

            If wn_tipoorcamento = 1 Then
                If dsOrcamento.Tables(0).Rows(0).Item("exibefranquia") = 1 Or dsOrcamento.Tables(0).Rows(0).Item("exibepremios") = 1 Then
                    dsCentral.Tables("Franquia").Rows.Add()
                    dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Descricao") = wc_itemcobertura

                    If dsOrcamento.Tables(0).Rows(0).Item("exibefranquia") = 1 And dsOrcamento.Tables(0).Rows(0).Item("exibepremios") = 1 Then

                        dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Col1") = "FR: " & Format(wrow.Item("franq1"), "###,##0.00") & vbCrLf & "PL: " & Format(wrow.Item("pl1"), "###,##0.00")
                        dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Col2") = "FR: " & Format(wrow.Item("franq2"), "###,##0.00") & vbCrLf & "PL: " & Format(wrow.Item("pl2"), "###,##0.00")
                        dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Col3") = "FR: " & Format(wrow.Item("franq3"), "###,##0.00") & vbCrLf & "PL: " & Format(wrow.Item("pl3"), "###,##0.00")
                        dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Col4") = "FR: " & Format(wrow.Item("franq4"), "###,##0.00") & vbCrLf & "PL: " & Format(wrow.Item("pl4"), "###,##0.00")
                        dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Col5") = "FR: " & Format(wrow.Item("franq5"), "###,##0.00") & vbCrLf & "PL: " & Format(wrow.Item("pl5"), "###,##0.00")
                        dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Col6") = "FR: " & Format(wrow.Item("franq6"), "###,##0.00") & vbCrLf & "PL: " & Format(wrow.Item("pl6"), "###,##0.00")

                        wc_cabecfranquia = "FRANQUIAS (FR)" & vbCrLf & "PRÊMIOS LÍQUIDOS (PL)"

                    Else
                        If dsOrcamento.Tables(0).Rows(0).Item("exibefranquia") = 1 Then
                            dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Col1") = Format(wrow.Item("franq1"), "###,##0.00") & vbCrLf & complemento_franquia(wds_orcitensinicio.Tables(0), 1, wc_registro)
                            dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Col2") = Format(wrow.Item("franq2"), "###,##0.00") & vbCrLf & complemento_franquia(wds_orcitensinicio.Tables(0), 2, wc_registro)
                            dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Col3") = Format(wrow.Item("franq3"), "###,##0.00") & vbCrLf & complemento_franquia(wds_orcitensinicio.Tables(0), 3, wc_registro)
                            dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Col4") = Format(wrow.Item("franq4"), "###,##0.00") & vbCrLf & complemento_franquia(wds_orcitensinicio.Tables(0), 4, wc_registro)
                            dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Col5") = Format(wrow.Item("franq5"), "###,##0.00") & vbCrLf & complemento_franquia(wds_orcitensinicio.Tables(0), 5, wc_registro)
                            dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Col6") = Format(wrow.Item("franq6"), "###,##0.00") & vbCrLf & complemento_franquia(wds_orcitensinicio.Tables(0), 6, wc_registro)

                            wc_cabecfranquia = "FRANQUIAS"

                        Else
                            dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Col1") = Format(wrow.Item("pl1"), "###,##0.00")
                            dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Col2") = Format(wrow.Item("pl2"), "###,##0.00")
                            dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Col3") = Format(wrow.Item("pl3"), "###,##0.00")
                            dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Col4") = Format(wrow.Item("pl4"), "###,##0.00")
                            dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Col5") = Format(wrow.Item("pl5"), "###,##0.00")
                            dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Col6") = Format(wrow.Item("pl6"), "###,##0.00")

                            wc_cabecfranquia = "PRÊMIOS LÍQUIDOS"
                        End If
                    End If
                End If
            Else
                If dsOrcamento.Tables(0).Rows(0).Item("exibepremios") = 1 Then
                    dsCentral.Tables("Franquia").Rows.Add()
                    dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Descricao") = wc_itemcobertura

                    dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Col1") = Format(wrow.Item("pl1"), "###,##0.00")
                    dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Col2") = Format(wrow.Item("pl2"), "###,##0.00")
                    dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Col3") = Format(wrow.Item("pl3"), "###,##0.00")
                    dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Col4") = Format(wrow.Item("pl4"), "###,##0.00")
                    dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Col5") = Format(wrow.Item("pl5"), "###,##0.00")
                    dsCentral.Tables("Franquia").Rows(wi_ind1).Item("Col6") = Format(wrow.Item("pl6"), "###,##0.00")

                    wc_cabecfranquia = "PRÊMIOS LÍQUIDOS"
                End If
            End If


        Next

        '&---------------------------------------------------------------------------------
        '& Fim do bloco de preenchimento das tabelas do dataset de relatório do Cristal
        '&---------------------------------------------------------------------------------

        '**************************************************************************************************
        '**************************************************************************************************

        If wc_tiposaida = "I" Then
            wbl_Logo = frmCentraldeImpressao.chkLogo.Checked
        Else
            wbl_Logo = frmCentraldeEmail.chkLogo.Checked
        End If

        '&---------------------------------------------------------------------------------
        '& Começo do bloco de preenchimento das tabelas do dataset de relatório do Cristal
        '& Objeto: Seguradora
        '&---------------------------------------------------------------------------------
        dsCentral.Tables("Seguradora").Rows.Add()

        If wbl_Logo = True Then
            dsCentral.Tables("Logo").Rows.Add()
        End If

        For wi_ind1 = 0 To wds_orcitensinicio.Tables(0).Rows.Count - 1

            With wds_orcitensinicio.Tables(0)
                wrow = .Rows(wi_ind1)
                '*** Como são dois produtos(segurados adicionais, um produto só poderá ter um segurado adicional
                If wn_tipoorcamento = 4 Then
                    dsCentral.Tables("Seguradora").Rows(0).Item(wi_ind1) = Trim(wrow.Item("descr_seg")) & vbCrLf & " " & Trim(wrow.Item("descr_pro"))
                    'segurado adicional
                Else

                    '09/02/2018 - passei a deixar o nome da seguradora + nome do produto para as vida e auto
                    If wrow.Item("exibirnomeproduto") = 1 Then
                        dsCentral.Tables("Seguradora").Rows(0).Item(wi_ind1) = Trim(wrow.Item("descr_seg")) & vbCrLf & " " & Trim(wrow.Item("descr_pro"))
                    Else
                        dsCentral.Tables("Seguradora").Rows(0).Item(wi_ind1) = Trim(wrow.Item("descr_seg"))
                    End If

                End If

                If wbl_Logo = True Then
                    If wc_tiposaida = "I" Then
                        If Not IsDBNull(wrow.Item("logoi")) Then
                            dsCentral.Tables("Logo").Rows(0).Item(wi_ind1) = VariaveisPublicas.wc_curdir & "\LogoSeguradora\" & Trim(wrow.Item("logoi"))
                        End If
                    Else
                        If Not IsDBNull(wrow.Item("logoe")) Then
                            dsCentral.Tables("Logo").Rows(0).Item(wi_ind1) = VariaveisPublicas.wc_curdir & "\LogoSeguradora\" & Trim(wrow.Item("logoe"))
                        End If
                    End If
                End If
            End With

        Next wi_ind1

        wbl_LogoNaSeguradora = False

        If wbl_Logo Then
            With dsCentral.Tables("Logo").Rows(0)
                For wi_ind1 = 0 To 5
                    If Trim(.Item(wi_ind1).ToString) <> "" Then
                        wbl_LogoNaSeguradora = True
                        Exit For
                    End If
                Next
            End With
        End If

        wc_desdobr = ""
        wi_ordem = 0
        wbl_repetido = False

        If dsCorretoraCentral.Tables(0).Rows(0).Item("chkcoluna") = 1 And dsOrcamento.Tables(0).Rows(0).Item("recomendar") <> 0 Then
            wi_ordem = wds_orcitensinicio.Tables(0).Rows(dsOrcamento.Tables(0).Rows(0).Item("recomendar") - 1).Item("cod_seg")
            For wi_ind1 = 0 To wds_orcitensinicio.Tables(0).Rows.Count - 1
                If wi_ordem = wds_orcitensinicio.Tables(0).Rows(wi_ind1).Item("cod_seg") And wi_ind1 <> (dsOrcamento.Tables(0).Rows(0).Item("recomendar") - 1) Then
                    wbl_repetido = True
                End If
            Next

            If wbl_repetido Then
                wc_desdobr = " (COLUNA " & dsOrcamento.Tables(0).Rows(0).Item("recomendar") & ")"
            End If


        End If

        '08/11/2013 não estava mostrando as observações das seguradoras se o campo logo tivesse preenchido no banco de dados da corretora.
        'para resolver foi tirado o if e o que estava dentro dele ficou fora
        If wbl_LogoNaSeguradora = False Then
            dsCentral.Tables("Logo").Rows.Clear()

            If dsOrcamento.Tables(0).Rows(0).Item("recomendar") <> 0 Then
                If Trim(dsOrcamento.Tables(0).Rows(0).Item("obs")) = "" Then
                    dsCentral.Tables("Cliente").Rows(0).Item("Obs") = Trim(dsCorretoraCentral.Tables(0).Rows(0).Item("recomendar")) & " " & dsCentral.Tables("Seguradora").Rows(0).Item(dsOrcamento.Tables(0).Rows(0).Item("recomendar") - 1) & wc_desdobr
                Else
                    dsCentral.Tables("Cliente").Rows(0).Item("Obs") = Trim(dsOrcamento.Tables(0).Rows(0).Item("obs")) & vbCrLf & vbCrLf & Trim(dsCorretoraCentral.Tables(0).Rows(0).Item("recomendar")) & " " & dsCentral.Tables("Seguradora").Rows(0).Item(dsOrcamento.Tables(0).Rows(0).Item("recomendar") - 1) & wc_desdobr
                End If
                wc_obs = "X"
            End If

        Else
            If dsOrcamento.Tables(0).Rows(0).Item("recomendar") <> 0 Then
                dsCentral.Tables("Logo").Rows(0).Item("recomendar") = Trim(dsCorretoraCentral.Tables(0).Rows(0).Item("recomendar")) & " " & dsCentral.Tables("Seguradora").Rows(0).Item(dsOrcamento.Tables(0).Rows(0).Item("recomendar") - 1) & wc_desdobr
            Else
                dsCentral.Tables("Logo").Rows(0).Item("recomendar") = ""
            End If
        End If


        '**************************************************************************************************
        '**************************************************************************************************

        If wc_tiposaida = "I" And frmCentraldeImpressao.chkFAX.Checked = True Then

            With dsCentral.Tables("fax")
                .Rows.Add()

                .Rows(0).Item("para") = frmCentraldeImpressao.txtPara.Text
                .Rows(0).Item("de") = frmCentraldeImpressao.txtDe.Text
                .Rows(0).Item("fax") = frmCentraldeImpressao.txtFax.Text
                .Rows(0).Item("data") = frmCentraldeImpressao.txtData.Text
                .Rows(0).Item("ref") = frmCentraldeImpressao.txtRef.Text
                .Rows(0).Item("aviso") = frmCentraldeImpressao.cmbAvisos.Text
                .Rows(0).Item("comentario") = frmCentraldeImpressao.txtComentarios.Text

            End With

        End If

        '&---------------------------------------------------------------------------------
        '& Fim do bloco de preenchimento das tabelas do dataset de relatório do Cristal
        '& **************************************************************************************
        '& Fim do objeto Seguradora
        '& **************************************************************************************
        '& **************************************************************************************
        '& **************************************************************************************
        '&---------------------------------------------------------------------------------

        '&---------------------------------------------------------------------------------
        '& Começo do bloco de preenchimento das tabelas do dataset de relatório do Cristal
        '& **************************************************************************************
        '& Objeto: Assinatura
        '&---------------------------------------------------------------------------------

        If wc_tiposaida = "I" Then
            wbl_Logo = frmCentraldeImpressao.chkAssinatura.Checked
        Else
            wbl_Logo = frmCentraldeEmail.chkAssinatura.Checked
        End If


        If wbl_Logo = True Then
            With dsAux.Tables("produtores").Rows(0)

                dsCentral.Tables("Assinatura").Rows.Add()
                dsCentral.Tables("Assinatura").Rows(0).Item("Nome") = .Item("nomeassi")
                If wc_tiposaida = "I" Then
                    If Not IsDBNull(.Item("logoi")) Then
                        dsCentral.Tables("Assinatura").Rows(0).Item("logo") = VariaveisPublicas.wc_curdir & "\AssinaturaProdutor\" & Trim(.Item("logoi"))
                    End If
                Else
                    If Not IsDBNull(.Item("logoe")) Then
                        dsCentral.Tables("Assinatura").Rows(0).Item("logo") = VariaveisPublicas.wc_curdir & "\AssinaturaProdutor\" & Trim(.Item("logoe"))
                    End If
                End If

                If Trim(dsCentral.Tables("Assinatura").Rows(0).Item("logo").ToString) = "" And _
                    Trim(dsCentral.Tables("Assinatura").Rows(0).Item("nome").ToString) = "" Then
                    dsCentral.Tables("assinatura").Rows.Clear()
                End If

            End With
        End If

        '&---------------------------------------------------------------------------------
        '& Fim do bloco de preenchimento das tabelas do dataset de relatório do Cristal
        '& **************************************************************************************
        '& Fim do objeto Assinatura
        '& **************************************************************************************
        '& **************************************************************************************
        '&---------------------------------------------------------------------------------

        '&---------------------------------------------------------------------------------
        '& Começo do bloco de preenchimento das tabelas do dataset de relatório do Cristal
        '& **************************************************************************************
        '& Objeto: Coberturas
        '&---------------------------------------------------------------------------------

        If dsOrcamento.Tables(0).Rows(0).Item("tipocobertura") = 1 Then

            For wi_ind1 = 0 To dsAux.Tables("coberturas").Rows.Count - 1

                wrow = dsAux.Tables("coberturas").Rows(wi_ind1)
                wbl_existerow = False

                For wi_ind2 = 0 To dsCentral.Tables("cobertura").Rows.Count - 1
                    If wrow.Item("codcobertura") = dsCentral.Tables("cobertura").Rows(wi_ind2).Item("codcobertura") Then
                        wbl_existerow = True
                        dsCentral.Tables("Cobertura").Rows(wi_ind2).Item(wrow.Item("seq") + 1) = wrow.Item("descr")
                        Exit For
                    End If
                Next

                If wbl_existerow = False Then
                    dsCentral.Tables("Cobertura").Rows.Add()
                    dsCentral.Tables("Cobertura").Rows(dsCentral.Tables("cobertura").Rows.Count - 1).Item("descricao") = wrow.Item("descricao")
                    dsCentral.Tables("Cobertura").Rows(dsCentral.Tables("cobertura").Rows.Count - 1).Item(wrow.Item("seq") + 1) = wrow.Item("descr")
                    dsCentral.Tables("Cobertura").Rows(dsCentral.Tables("cobertura").Rows.Count - 1).Item("codcobertura") = wrow.Item("codcobertura")
                End If
            Next wi_ind1


            wbl_existerowobs = False

            For wi_ind1 = 0 To wds_orcitensinicio.Tables(0).Rows.Count - 1

                If Trim(wds_orcitensinicio.Tables(0).Rows(wi_ind1).Item("obs1").ToString) <> "" Or Trim(wds_orcitensinicio.Tables(0).Rows(wi_ind1).Item("obs2").ToString) <> "" Then
                    wbl_existerowobs = True
                    Exit For
                End If


            Next wi_ind1


            If wbl_existerowobs Then
                dsCentral.Tables("Cobertura").Rows.Add()

                For wi_ind1 = 0 To wds_orcitensinicio.Tables(0).Rows.Count - 1
                    wrow = wds_orcitensinicio.Tables(0).Rows(wi_ind1)
                    dsCentral.Tables("Cobertura").Rows(dsCentral.Tables("cobertura").Rows.Count - 1).Item("descricao") = ""
                    dsCentral.Tables("Cobertura").Rows(dsCentral.Tables("cobertura").Rows.Count - 1).Item(wi_ind1 + 1) = Trim(wrow.Item("OBS1").ToString & vbCrLf & wrow.Item("OBS2").ToString)
                    dsCentral.Tables("Cobertura").Rows(dsCentral.Tables("cobertura").Rows.Count - 1).Item("codcobertura") = 0
                Next wi_ind1
            End If
        End If

        '&---------------------------------------------------------------------------------
        '& Fim do bloco de preenchimento das tabelas do dataset de relatório do Cristal
        '& **************************************************************************************
        '& Fim do objeto Coberturas
        '& **************************************************************************************
        '& **************************************************************************************
        '&---------------------------------------------------------------------------------

        '&---------------------------------------------------------------------------------
        '& Começo do bloco de preenchimento das tabelas do dataset de relatório do Cristal
        '& **************************************************************************************
        '& Objeto: Franquia
        '&---------------------------------------------------------------------------------

        If (wn_tipoorcamento = 2 Or (wn_tipoorcamento = 3)) And dsOrcamento.Tables(0).Rows(0).Item("exibefranquia") = 1 Then

            For wi_ind1 = 0 To dsAux.Tables("franqre").Rows.Count - 1

                wrow = dsAux.Tables("franqre").Rows(wi_ind1)

                wbl_existerow = False

                For wi_ind2 = 0 To dsCentral.Tables("franquia2").Rows.Count - 1
                    If wrow.Item("codcobertura") = dsCentral.Tables("franquia2").Rows(wi_ind2).Item("codcobertura") Then
                        wbl_existerow = True
                        dsCentral.Tables("franquia2").Rows(wi_ind2).Item(wrow.Item("seq") + 1) = wrow.Item("descr")
                        Exit For
                    End If
                Next

                If wbl_existerow = False Then
                    dsCentral.Tables("franquia2").Rows.Add()
                    dsCentral.Tables("franquia2").Rows(dsCentral.Tables("franquia2").Rows.Count - 1).Item("descricao") = wrow.Item("descricao")
                    dsCentral.Tables("franquia2").Rows(dsCentral.Tables("franquia2").Rows.Count - 1).Item(wrow.Item("seq") + 1) = wrow.Item("descr")
                    dsCentral.Tables("franquia2").Rows(dsCentral.Tables("franquia2").Rows.Count - 1).Item("codcobertura") = wrow.Item("codcobertura")
                    wc_cabecfranquia2 = "FRANQUIAS" '.  Atenção, carregada com o rótulo FRANQUIAS. ATENÇÃO: a segunda pode ser preenchida com a parte da primeira que está de acordo com o tipo de pagamento do orçamento. Neste caso, deve ser feita aqui a carga do rótulo da segunda (negrito e itálico)"
                End If

            Next wi_ind1

        End If

        '&---------------------------------------------------------------------------------
        '& Fim do bloco de preenchimento das tabelas do dataset de relatório do Cristal
        '& **************************************************************************************
        '& Fim do objeto Franquia
        '& **************************************************************************************
        '& **************************************************************************************
        '&---------------------------------------------------------------------------------

        '&---------------------------------------------------------------------------------
        '& Começo do bloco de preenchimento das tabelas do dataset de relatório do Cristal
        '& **************************************************************************************
        '& Objeto: Clausulas
        '&---------------------------------------------------------------------------------

        For wi_ind1 = 0 To dsAux.Tables("clausulas").Rows.Count - 1

            wrow = dsAux.Tables("clausulas").Rows(wi_ind1)

            wbl_existerow = False

            For wi_ind2 = 0 To dsCentral.Tables("clausula").Rows.Count - 1
                If wrow.Item("codclausula") = dsCentral.Tables("clausula").Rows(wi_ind2).Item("codclausula") Then
                    wbl_existerow = True
                    dsCentral.Tables("clausula").Rows(wi_ind2).Item(wrow.Item("seq") + 1) = wrow.Item("descr")
                    Exit For
                End If
            Next

            If wbl_existerow = False Then
                dsCentral.Tables("clausula").Rows.Add()
                dsCentral.Tables("clausula").Rows(dsCentral.Tables("clausula").Rows.Count - 1).Item("descricao") = wrow.Item("descricao")
                dsCentral.Tables("clausula").Rows(dsCentral.Tables("clausula").Rows.Count - 1).Item(wrow.Item("seq") + 1) = wrow.Item("descr")
                dsCentral.Tables("clausula").Rows(dsCentral.Tables("clausula").Rows.Count - 1).Item("codclausula") = wrow.Item("codclausula")
            End If

        Next wi_ind1


        For wi_ind1 = 0 To dsCentral.Tables("clausula").Rows.Count - 1
            For wi_ind2 = 1 To 6
                If dsCentral.Tables("clausula").Rows(wi_ind1).Item(wi_ind2).ToString = "" Then
                    dsCentral.Tables("clausula").Rows(wi_ind1).Item(wi_ind2) = "-"
                End If
            Next wi_ind2

        Next wi_ind1


        '&---------------------------------------------------------------------------------
        '& Fim do bloco de preenchimento das tabelas do dataset de relatório do Cristal
        '& **************************************************************************************
        '& Fim do objeto Clausulas
        '& **************************************************************************************
        '& **************************************************************************************
        '&---------------------------------------------------------------------------------

        '&---------------------------------------------------------------------------------
        '& Começo do bloco de preenchimento das tabelas do dataset de relatório do Cristal
        '& **************************************************************************************
        '& Objeto: Formas
        '&---------------------------------------------------------------------------------
        Dim wi_indice As Integer

        'objetos de valor a vista
        If wn_tipoorcamento <> 4 Then

            For wi_ind1 = 0 To dsAux.Tables("formas").Rows.Count - 1

                wrow = dsAux.Tables("formas").Rows(wi_ind1)

                wbl_existerow = False

                For wi_ind2 = 0 To dsCentral.Tables("Pagamento").Rows.Count - 1
                    If wrow.Item("codformapag") = dsCentral.Tables("Pagamento").Rows(wi_ind2).Item("codformapag") Then
                        wbl_existerow = True

                        If wrow.Item("tipoparcela") = "N" Then
                            dsCentral.Tables("Pagamento").Rows(wi_ind2).Item(wrow.Item("seq") + 1) = formatversao(wrow.Item("valor"), "###,###,##0.00")
                            dsCentral.Tables("Pagamento").Rows(wi_ind2).Item(wrow.Item("seq") + 9) = wrow.Item("valor") * wrow.Item("qtd")

                        Else
                            If wrow.Item("QTD") = 1 Then
                                dsCentral.Tables("Pagamento").Rows(wi_ind2).Item(wrow.Item("seq") + 1) = formatversao(wrow.Item("valor"), "###,###,##0.00")
                                dsCentral.Tables("Pagamento").Rows(wi_ind2).Item(wrow.Item("seq") + 9) = wrow.Item("valor") * wrow.Item("qtd")
                            Else
                                dsCentral.Tables("Pagamento").Rows(wi_ind2).Item(wrow.Item("seq") + 1) = "1 X " & formatversao(wrow.Item("valor"), "###,###,##0.00") & " + " & vbCrLf & wrow.Item("qtd") - 1 & " X " & formatversao(wrow.Item("valordemais"), "###,###,##0.00")
                                dsCentral.Tables("Pagamento").Rows(wi_ind2).Item(wrow.Item("seq") + 9) = wrow.Item("valor") + ((wrow.Item("qtd") - 1) * wrow.Item("valordemais"))
                            End If
                        End If

                        Exit For
                    End If
                Next

                If wbl_existerow = False Then
                    dsCentral.Tables("Pagamento").Rows.Add()
                    dsCentral.Tables("Pagamento").Rows(dsCentral.Tables("Pagamento").Rows.Count - 1).Item("descricao") = wrow.Item("descricao")

                    If wrow.Item("tipoparcela") = "N" Then
                        dsCentral.Tables("Pagamento").Rows(wi_ind2).Item(wrow.Item("seq") + 1) = formatversao(wrow.Item("valor"), "###,###,##0.00")
                        dsCentral.Tables("Pagamento").Rows(wi_ind2).Item(wrow.Item("seq") + 9) = wrow.Item("valor") * wrow.Item("qtd")

                    Else
                        If wrow.Item("QTD") = 1 Then
                            dsCentral.Tables("Pagamento").Rows(wi_ind2).Item(wrow.Item("seq") + 1) = formatversao(wrow.Item("valor"), "###,###,##0.00")
                            dsCentral.Tables("Pagamento").Rows(wi_ind2).Item(wrow.Item("seq") + 9) = wrow.Item("valor") * wrow.Item("qtd")
                        Else
                            dsCentral.Tables("Pagamento").Rows(wi_ind2).Item(wrow.Item("seq") + 1) = "1 X " & formatversao(wrow.Item("valor"), "###,###,##0.00") & " + " & vbCrLf & wrow.Item("qtd") - 1 & " X " & formatversao(wrow.Item("valordemais"), "###,###,##0.00")
                            dsCentral.Tables("Pagamento").Rows(wi_ind2).Item(wrow.Item("seq") + 9) = wrow.Item("valor") + ((wrow.Item("qtd") - 1) * wrow.Item("valordemais"))
                        End If
                    End If


                    dsCentral.Tables("Pagamento").Rows(dsCentral.Tables("Pagamento").Rows.Count - 1).Item("codformapag") = wrow.Item("codformapag")
                    dsCentral.Tables("Pagamento").Rows(dsCentral.Tables("Pagamento").Rows.Count - 1).Item("qtd") = wrow.Item("qtd")
                End If

            Next wi_ind1

            'Se a formas selecionadas possuem a frase "sem juros"
            'Toda a forma que tem qtd =1 não tem juros

            If dsCorretoraCentral.Tables(0).Rows(0).Item("frasesemjuros") = "S" Then

                For wi_ind1 = 0 To dsAux.Tables("formas").Rows.Count - 1

                    If dsAux.Tables("formas").Rows(wi_ind1).Item("qtd") = 1 Then
                        For wi_ind2 = 0 To dsCentral.Tables("pagamento").Rows.Count - 1
                            wrow = dsCentral.Tables("pagamento").Rows(wi_ind2)
                            If Math.Abs(wrow.Item(dsAux.Tables("formas").Rows(wi_ind1).Item("seq") + 9) - dsAux.Tables("formas").Rows(wi_ind1).Item("valor")) < dsCorretoraCentral.Tables(0).Rows(0).Item("tolerancia") And wrow.Item("QTD") <> 1 Then
                                If valor(wrow.Item(dsAux.Tables("formas").Rows(wi_ind1).Item("seq") + 1)) Then
                                    wb_Ind = Len(Trim(wrow.Item(dsAux.Tables("formas").Rows(wi_ind1).Item("seq") + 1)))
                                    wb_Ind = wb_Ind - 1

                                    If Mid(wrow.Item(dsAux.Tables("formas").Rows(wi_ind1).Item("seq") + 1), wb_Ind, 2) <> "s)" Then
                                        dsCentral.Tables("pagamento").Rows(wi_ind2).Item(dsAux.Tables("formas").Rows(wi_ind1).Item("seq") + 1) = wrow.Item(dsAux.Tables("formas").Rows(wi_ind1).Item("seq") + 1) + vbCrLf + " (s/juros)"
                                    End If

                                End If

                            End If
                            wrow = Nothing
                        Next


                    End If

                Next
            End If


        Else 'objetos de vida

            wi_indice = 0

            ws_tot1 = 0
            ws_tot2 = 0
            ws_tot3 = 0
            ws_tot4 = 0
            ws_tot5 = 0
            ws_tot6 = 0


            For wi_ind1 = 0 To dsAux.Tables("formas").Rows.Count - 1

                wrow = dsAux.Tables("formas").Rows(wi_ind1)

                wbl_existerow = False

                For wi_ind2 = 0 To dsCentral.Tables("Pagamento").Rows.Count - 1

                    If dsCentral.Tables("Pagamento").Rows(wi_ind2).Item("codformapag") = wrow.Item("codformapag") Then
                        wi_indice = wi_ind2
                        wbl_existerow = True
                        Exit For
                    End If

                Next

                If wbl_existerow = False Then
                    dsCentral.Tables("Pagamento").Rows.Add()
                    wi_indice = dsCentral.Tables("Pagamento").Rows.Count - 1
                    dsCentral.Tables("Pagamento").Rows(wi_indice).Item("codformapag") = wrow.Item("codformapag")

                    If Trim(wrow.Item("nascimento")) <> "" Then
                        dsCentral.Tables("Pagamento").Rows(wi_indice).Item("descricao") = wrow.Item("descr") & vbCrLf & "Nascimento: " & wrow.Item("nascimento") & " - Idade: " & wrow.Item("idade")
                    Else
                        dsCentral.Tables("Pagamento").Rows(wi_indice).Item("descricao") = wrow.Item("descr") & vbCrLf & "Idade: " & wrow.Item("idade")
                    End If
                End If

                dsCentral.Tables("Pagamento").Rows(wi_indice).Item(wrow.Item("seq") + 1) = formatversao(wrow.Item("valor"), "###,###,##0.00")

                Select Case wrow.Item("seq") + 1
                    Case 1
                        ws_tot1 = ws_tot1 + wrow.Item("valor")
                    Case 2
                        ws_tot2 = ws_tot2 + wrow.Item("valor")
                    Case 3
                        ws_tot3 = ws_tot3 + wrow.Item("valor")
                    Case 4
                        ws_tot4 = ws_tot4 + wrow.Item("valor")
                    Case 5
                        ws_tot5 = ws_tot5 + wrow.Item("valor")
                    Case 6
                        ws_tot6 = ws_tot6 + wrow.Item("valor")
                End Select

            Next wi_ind1

            If dsCentral.Tables("Pagamento").Rows.Count > 1 Then
                'linha de totais
                dsCentral.Tables("Pagamento").Rows.Add()
                dsCentral.Tables("Pagamento").Rows(dsCentral.Tables("Pagamento").Rows.Count - 1).Item("descricao") = "TOTAL"
                dsCentral.Tables("Pagamento").Rows(dsCentral.Tables("Pagamento").Rows.Count - 1).Item(1) = formatversao(ws_tot1, "###,###,##0.00")
                dsCentral.Tables("Pagamento").Rows(dsCentral.Tables("Pagamento").Rows.Count - 1).Item(2) = formatversao(ws_tot2, "###,###,##0.00")
                dsCentral.Tables("Pagamento").Rows(dsCentral.Tables("Pagamento").Rows.Count - 1).Item(3) = formatversao(ws_tot3, "###,###,##0.00")
                dsCentral.Tables("Pagamento").Rows(dsCentral.Tables("Pagamento").Rows.Count - 1).Item(4) = formatversao(ws_tot4, "###,###,##0.00")
                dsCentral.Tables("Pagamento").Rows(dsCentral.Tables("Pagamento").Rows.Count - 1).Item(5) = formatversao(ws_tot5, "###,###,##0.00")
                dsCentral.Tables("Pagamento").Rows(dsCentral.Tables("Pagamento").Rows.Count - 1).Item(6) = formatversao(ws_tot6, "###,###,##0.00")
            End If

        End If

        '&---------------------------------------------------------------------------------
        '& Fim do bloco de preenchimento das tabelas do dataset de relatório do Cristal
        '& **************************************************************************************
        '& Fim do objeto Formas
        '& **************************************************************************************
        '& **************************************************************************************
        '&---------------------------------------------------------------------------------

        '&---------------------------------------------------------------------------------
        '& Começo do bloco de preenchimento das tabelas do dataset de relatório do Cristal
        '& **************************************************************************************
        '& Objeto: OBservações
        '&---------------------------------------------------------------------------------

        For wi_ind1 = 0 To dsAux.Tables("obsitem").Rows.Count - 1
            dsCentral.Tables("Obs").Rows.Add()
            wrow = dsAux.Tables("obsitem").Rows(wi_ind1)
            dsCentral.Tables("Obs").Rows(dsCentral.Tables("obs").Rows.Count - 1).Item("Descricao") = wrow.Item("item") & " - " & Trim(wrow.Item("descr")) & ": " & wrow.Item("obs")
        Next wi_ind1

        If Trim(dsOrcamento.Tables(0).Rows(0).Item("obsfinal")) <> "" Then
            dsCentral.Tables("Obs").Rows.Add()
            dsCentral.Tables("Obs").Rows(dsCentral.Tables("obs").Rows.Count - 1).Item("Descricao") = dsOrcamento.Tables(0).Rows(0).Item("obsfinal")
        End If

        For wi_ind1 = 0 To dsAux.Tables("obs").Rows.Count - 1
            dsCentral.Tables("Obs").Rows.Add()
            wrow = dsAux.Tables("obs").Rows(wi_ind1)
            dsCentral.Tables("Obs").Rows(dsCentral.Tables("obs").Rows.Count - 1).Item("Descricao") = wrow.Item("descricao")
        Next wi_ind1

        '&---------------------------------------------------------------------------------
        '& Fim do bloco de preenchimento das tabelas do dataset de relatório do Cristal
        '& **************************************************************************************
        '& Fim do objeto Obs
        '& **************************************************************************************
        '& **************************************************************************************
        '&---------------------------------------------------------------------------------

        Return True
    End Function
End Module
