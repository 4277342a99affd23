-- GestaoCreditos database: every table, synonym and view the program reads or writes, and the rows it needs to run.
-- T-SQL as SQL Server takes it; run once on a new database, batch by batch (each batch ends at a line holding only GO).
CREATE TABLE isi_Sectores (Sector_Id int NOT NULL PRIMARY KEY, Sector_Nome nvarchar(100) NULL)
GO
CREATE TABLE isi_processo (
    Sector_Id int NOT NULL, NumeroProcesso int NOT NULL, Data datetime NULL, Estado int NULL,
    Nif nvarchar(20) NULL, Nif2 nvarchar(20) NULL, Nif3 nvarchar(20) NULL, NifFiador nvarchar(20) NULL, Nif2Fiador nvarchar(20) NULL,
    CodAgente nvarchar(20) NULL, CodVen nvarchar(20) NULL, Angariador_Id nvarchar(20) NULL, CodBem nvarchar(20) NULL,
    Marca nvarchar(50) NULL, ModeloCarro nvarchar(50) NULL, matricula nvarchar(20) NULL, NumChassis nvarchar(50) NULL,
    Cilindrada int NULL, Potencia int NULL, TipoCombustivel_Id int NULL, Ano int NULL,
    TipoFinac nvarchar(10) NULL, TipoProcesso nvarchar(10) NULL, Seguros_Id int NULL,
    valor decimal(18,2) NULL, ValorCredito decimal(18,2) NULL, EntradaInicial decimal(18,2) NULL, Mensalidade decimal(18,2) NULL,
    Subvencao decimal(18,2) NULL, ValorFinanciado decimal(18,2) NULL, NumeroMeses int NULL,
    DataFinanciamento datetime NULL, DataFim datetime NULL, CodFinanceira nvarchar(50) NULL,
    observacoes nvarchar(4000) NULL, CondicaoAprovacao nvarchar(4000) NULL, MotRecusa nvarchar(500) NULL,
    Suspenso bit NULL, DataSuspensao datetime NULL, UserSuspenso nvarchar(20) NULL,
    Anulado bit NULL, DataAnulacao datetime NULL, UserAnulacao nvarchar(20) NULL,
    PedidoSeleccionado int NULL, TabComAgente int NULL, comissaoFinanceira_reg int NULL,
    Cp_ExtensoMes nvarchar(50) NULL, Cp_ValDes decimal(18,2) NULL, Cp_ValIva decimal(18,2) NULL, Cp_ImpSelo decimal(18,2) NULL,
    Cp_Cheque nvarchar(50) NULL, Cp_Banco nvarchar(50) NULL,
    QuemCriou nvarchar(20) NULL, DataCriacao datetime NULL, QuemAlterou nvarchar(20) NULL, DataAlteracao datetime NULL, CodigoUtil nvarchar(20) NULL,
    DataAprovacao datetime NULL, UserAprovacao nvarchar(20) NULL, dtAprovCondicional datetime NULL, userAprovCondicional nvarchar(20) NULL,
    dtEnvioAssinatura datetime NULL, UserDtEnvioAssinatura nvarchar(20) NULL, dtEnvioFinanceira datetime NULL, userDtEnvioFinanceira nvarchar(20) NULL,
    dtRecPagamento datetime NULL, userdtRecPagamento nvarchar(20) NULL, dtConclusao datetime NULL, userdtConclusao nvarchar(20) NULL,
    dtRecusa datetime NULL, userRecusa nvarchar(20) NULL, dtDesCliente datetime NULL, userDesCliente nvarchar(20) NULL,
    vlComissaoAg decimal(18,2) NULL, dtProcComissao datetime NULL, percentComAgente decimal(9,4) NULL,
    ComVend decimal(18,2) NULL, dtComVend datetime NULL, EsperaDoc bit NULL, codATR nvarchar(50) NULL,
    ProntoParaComissoes bit NOT NULL DEFAULT 0, PropostaLiquidadaAntecipadamente bit NULL,
    DataLiquidacaoAntecipada datetime NULL, LiquidacaoComNovoContrato bit NULL,
    PRIMARY KEY (Sector_Id, NumeroProcesso))
GO
CREATE TABLE isi_pedidos (
    Reg_id int IDENTITY(1,1) NOT NULL PRIMARY KEY, Sector_Id int NULL, NumeroProcesso int NULL,
    CodFinanceira nvarchar(20) NULL, TipoFinac nvarchar(10) NULL, DataEnvio datetime NULL, TabelaAplicada nvarchar(50) NULL,
    ValorFinanciado decimal(18,2) NULL, DataResposta datetime NULL, ValorAprovado decimal(18,2) NULL, EntradaInicial decimal(18,2) NULL,
    NumeroMeses int NULL, resTabela decimal(9,4) NULL, resMensalidade decimal(18,2) NULL, MotRecusa nvarchar(500) NULL, Resultado int NULL)
GO
CREATE TABLE isi_pedidosDocumentos (
    RegId int IDENTITY(1,1) NOT NULL PRIMARY KEY, NumeroProcesso int NULL, Sector_Id int NULL, Data datetime NULL,
    DocumentoPedido nvarchar(200) NULL, observacoes nvarchar(4000) NULL, EnviouPedido bit NULL, DataEntrega datetime NULL)
GO
CREATE TABLE isi_ProcessosNif (Nif nvarchar(20) NOT NULL, NumeroProcesso int NOT NULL, Sector_Id int NOT NULL, PRIMARY KEY (Sector_Id, NumeroProcesso, Nif))
GO
CREATE TABLE isi_movFinanceiros (
    Reg_Id int IDENTITY(1,1) NOT NULL PRIMARY KEY, Processo int NULL, Sector_Id int NULL, Data datetime NULL,
    Documento nvarchar(50) NULL, NumDoc nvarchar(50) NULL, Descricao nvarchar(200) NULL, Valor decimal(18,2) NULL,
    Sentido nvarchar(1) NULL, CodAgente nvarchar(20) NULL, CodFinac nvarchar(20) NULL)
GO
CREATE TABLE isi_ccfinanceiras (
    Reg_Id int IDENTITY(1,1) NOT NULL PRIMARY KEY, Sector_Id int NULL, Processo int NULL, dtMov datetime NULL,
    Documento nvarchar(50) NULL, NumDoc nvarchar(50) NULL, Descricao nvarchar(200) NULL, Valor decimal(18,2) NULL,
    Sentido nvarchar(1) NULL, CodFinac nvarchar(20) NULL)
GO
CREATE TABLE isi_ccVendedor (
    Reg_Id int IDENTITY(1,1) NOT NULL PRIMARY KEY, Sector_Id int NULL, Processo int NULL, dtMov datetime NULL,
    Documento nvarchar(50) NULL, NumDoc nvarchar(50) NULL, Descricao nvarchar(200) NULL, Valor decimal(18,2) NULL,
    Sentido nvarchar(1) NULL, CodVen nvarchar(20) NULL)
GO
CREATE TABLE isi_entidades (
    NIF nvarchar(20) NOT NULL PRIMARY KEY, Nome nvarchar(100) NULL, Morada nvarchar(200) NULL, Localidade nvarchar(100) NULL,
    CodPostal nvarchar(20) NULL, Telefone nvarchar(20) NULL, Movel nvarchar(20) NULL, Fax nvarchar(20) NULL, Email nvarchar(100) NULL,
    dtNascimento datetime NULL, Naturalidade nvarchar(50) NULL, Nacionalidade nvarchar(50) NULL, BI nvarchar(30) NULL,
    EstadoCivil int NULL, Habitacao int NULL, dtMorada int NULL, RendNaoComprov decimal(18,2) NULL, DataCriacaoConta datetime NULL,
    Nib nvarchar(50) NULL, SitProfissional int NULL, Profissao nvarchar(100) NULL, SituacaoNaEmpresa int NULL, dtFimContrato datetime NULL,
    ActivEmpresa nvarchar(100) NULL, AntigEmpresa nvarchar(50) NULL, Vencimento decimal(18,2) NULL, NomeEmpresa nvarchar(100) NULL,
    MoradaEmpresa nvarchar(200) NULL, Telef1Empresa nvarchar(20) NULL, Telef2Empresa nvarchar(20) NULL, Codigo_Cae nvarchar(20) NULL,
    Obs nvarchar(4000) NULL, TipoDocumento int NULL, LocalizacaoFicheiro nvarchar(255) NULL, FichaBloqueada bit NULL, ClienteVip bit NULL,
    Email_Empresa nvarchar(100) NULL, DataAdmissao datetime NULL, NIF_Empresa nvarchar(20) NULL, CodValIRS nvarchar(50) NULL,
    NDependentes int NULL, TituloResidencia_id int NULL, NumSegSocial nvarchar(20) NULL, DataValidadeCC datetime NULL,
    NumCertidaoComercial nvarchar(50) NULL, NumCertidaoIES nvarchar(50) NULL, NumCertidaoIRC nvarchar(50) NULL,
    CapitalSocial decimal(18,2) NULL, DataConstituicao datetime NULL, Fraude bit NULL)
GO
CREATE TABLE isi_agente (
    CodAgente nvarchar(20) NOT NULL PRIMARY KEY, Nome nvarchar(100) NULL, Morada nvarchar(200) NULL, Localidade nvarchar(100) NULL,
    CodPostal nvarchar(20) NULL, NIF nvarchar(20) NULL, Telefone nvarchar(20) NULL, Movel nvarchar(20) NULL, Fax nvarchar(20) NULL,
    Email nvarchar(100) NULL, Site nvarchar(100) NULL, TipoPagamento int NULL, Percentagem decimal(9,4) NULL, PalavraPasse nvarchar(50) NULL,
    Socio1 nvarchar(100) NULL, Socio2 nvarchar(100) NULL, Socio3 nvarchar(100) NULL, Socio4 nvarchar(100) NULL,
    telfS1 nvarchar(50) NULL, telfS2 nvarchar(50) NULL, telfS3 nvarchar(50) NULL, telfS4 nvarchar(50) NULL, CodVen nvarchar(20) NULL,
    NIfS1 nvarchar(20) NULL, NIfS2 nvarchar(20) NULL, NIfS3 nvarchar(20) NULL, NIfS4 nvarchar(20) NULL, Inactivo bit NULL)
GO
CREATE TABLE isi_vendedor (CodVen nvarchar(20) NOT NULL PRIMARY KEY, NomeVendedor nvarchar(100) NULL, Inactivo bit NOT NULL DEFAULT 0, eMail nvarchar(100) NULL)
GO
CREATE TABLE isi_financeiras (CodFinanceira nvarchar(20) NOT NULL PRIMARY KEY, Nome nvarchar(100) NULL, Inactiva bit NOT NULL DEFAULT 0)
GO
CREATE TABLE isi_tipoProcesso (TipoProcesso nvarchar(10) NOT NULL PRIMARY KEY, Descricao nvarchar(100) NULL, Automovel bit NULL)
GO
CREATE TABLE isi_tipoFinanciamento (TipoFinac nvarchar(10) NOT NULL PRIMARY KEY, Descricao nvarchar(100) NULL)
GO
CREATE TABLE isi_codpostal (CodPostal nvarchar(20) NOT NULL PRIMARY KEY, Descricao nvarchar(100) NULL)
GO
CREATE TABLE isi_utilizadores (CodigoUtil nvarchar(20) NOT NULL PRIMARY KEY, Nome nvarchar(100) NULL, Nivel int NULL, palavrapasse nvarchar(50) NULL, Activo bit NULL)
GO
CREATE TABLE isi_NivelAcesso (AcessLevel_Id int NOT NULL PRIMARY KEY, AcessLevel_Name nvarchar(50) NULL)
GO
CREATE TABLE isi_Utilizador_Sector (CodigoUtil nvarchar(20) NOT NULL, Sector_Id int NOT NULL, PRIMARY KEY (CodigoUtil, Sector_Id))
GO
CREATE TABLE isi_Log (Id int IDENTITY(1,1) NOT NULL PRIMARY KEY, CodigoUtil nvarchar(20) NULL, Accao nvarchar(4000) NULL, Data datetime NULL, Maquina nvarchar(100) NULL)
GO
CREATE TABLE isi_objectivos (Tipo int NOT NULL, Codigo nvarchar(20) NOT NULL, Ano int NOT NULL, Mes int NOT NULL, Valor decimal(18,2) NULL, PRIMARY KEY (Tipo, Codigo, Ano, Mes))
GO
CREATE TABLE isi_Marcas (Marca nvarchar(50) NOT NULL PRIMARY KEY)
GO
CREATE TABLE isi_Modelos (Marca nvarchar(50) NOT NULL, Modelo nvarchar(50) NOT NULL, PRIMARY KEY (Marca, Modelo))
GO
CREATE TABLE isi_Seguros (Seguros_Id int NOT NULL PRIMARY KEY, Seguros_Descricao nvarchar(100) NULL)
GO
CREATE TABLE isi_DespesasDossier (Id int IDENTITY(1,1) NOT NULL PRIMARY KEY, txIva decimal(9,4) NULL, minimo decimal(18,2) NULL, maximo decimal(18,2) NULL, despesas decimal(18,2) NULL)
GO
CREATE TABLE isi_PrazoCoef (Id int IDENTITY(1,1) NOT NULL PRIMARY KEY, Meses int NULL, Coeficiente decimal(18,6) NULL, ValorMinimo decimal(18,2) NULL)
GO
CREATE TABLE isi_EstadoCivil (Id int NOT NULL PRIMARY KEY, Designacao nvarchar(100) NULL)
GO
CREATE TABLE isi_Habitacao (Id int NOT NULL PRIMARY KEY, Designacao nvarchar(100) NULL)
GO
CREATE TABLE isi_SituacaoEmpresa (Id int NOT NULL PRIMARY KEY, Designacao nvarchar(100) NULL)
GO
CREATE TABLE isi_SituacaoProfissional (Id int NOT NULL PRIMARY KEY, Designacao nvarchar(100) NULL)
GO
CREATE TABLE isi_TituloResidencia (TituloResidencia_id int NOT NULL PRIMARY KEY, TituloResidencia nvarchar(100) NULL)
GO
CREATE TABLE isi_Dicionario_Mapas (id int NOT NULL PRIMARY KEY, Report nvarchar(255) NULL)
GO
CREATE TABLE isi_Dicionario_eMail (Tipo int NOT NULL PRIMARY KEY, Titulo nvarchar(100) NULL, modelo nvarchar(255) NULL)
GO
CREATE TABLE isi_sistema (Numero int NOT NULL PRIMARY KEY, VersaoCatalogo int NULL)
GO
CREATE TABLE isi_Configuracao (Chave int NOT NULL PRIMARY KEY, Descricao nvarchar(200) NULL, Valor nvarchar(500) NULL)
GO
CREATE TABLE isi_Fraude (Id int IDENTITY(1,1) NOT NULL PRIMARY KEY, NIF nvarchar(20) NOT NULL, QuemReportou nvarchar(200) NULL, Data datetime NULL DEFAULT (GETDATE()), Obs nvarchar(4000) NULL)
GO
CREATE TABLE isi_ArquivoDigital (
    Id int IDENTITY(1,1) NOT NULL PRIMARY KEY, Sector_Id int NULL, NumeroProcesso int NULL, PontoVenda nvarchar(30) NULL,
    Ficheiro nvarchar(255) NULL, Conteudo varbinary(max) NULL, Data datetime NULL DEFAULT (GETDATE()))
GO
CREATE TABLE isi_Logotipo (Aplicacao int NOT NULL PRIMARY KEY, Logotipo varbinary(max) NULL)
GO
CREATE TABLE velvovo_Angariador (Angariador_Id nvarchar(20) NOT NULL PRIMARY KEY, Angariador_Nome nvarchar(100) NULL)
GO
CREATE TABLE velvovo_Autorizacoes (Nif nvarchar(20) NOT NULL PRIMARY KEY, Autorizado datetime NULL)
GO
CREATE TABLE velvovo_TipoCombustivel (TipoCombustivel_Id int NOT NULL PRIMARY KEY, TipoCombustivel_Nome nvarchar(50) NULL)
GO
CREATE SYNONYM dbo.isi_AcessosUtilizador FOR dbo.isi_Utilizador_Sector
GO
CREATE SYNONYM dbo.velvovo_processo FOR dbo.isi_processo
GO
CREATE SYNONYM dbo.velvovo_pedidos FOR dbo.isi_pedidos
GO
CREATE SYNONYM dbo.velvovo_pedidosDocumentos FOR dbo.isi_pedidosDocumentos
GO
CREATE SYNONYM dbo.velvovo_Sectores FOR dbo.isi_Sectores
GO
CREATE SYNONYM dbo.velvovo_financeiras FOR dbo.isi_financeiras
GO
CREATE SYNONYM dbo.velvovo_agente FOR dbo.isi_agente
GO
CREATE SYNONYM dbo.velvovo_entidades FOR dbo.isi_entidades
GO
CREATE SYNONYM dbo.velvovo_vendedor FOR dbo.isi_vendedor
GO
CREATE SYNONYM dbo.velvovo_codpostal FOR dbo.isi_codpostal
GO
CREATE SYNONYM dbo.velvovo_objectivos FOR dbo.isi_objectivos
GO
CREATE VIEW isi_view_ObjectivosAlcancadosVendedores AS
SELECT x.Codigo, v.NomeVendedor AS Nome, x.Ano, x.Mes, SUM(x.Previsto) AS Previsto, SUM(x.Realizado) AS Realizado, SUM(x.Realizado) - SUM(x.Previsto) AS Variacao
FROM (SELECT Codigo, Ano, Mes, Valor AS Previsto, 0 AS Realizado FROM isi_objectivos WHERE Tipo = 1
      UNION ALL
      SELECT p.CodVen, YEAR(p.dtRecPagamento), MONTH(p.dtRecPagamento), 0, d.ValorAprovado
      FROM isi_processo p INNER JOIN isi_pedidos d ON p.PedidoSeleccionado = d.Reg_id
      WHERE p.Estado = 100 AND p.dtRecPagamento IS NOT NULL) x
LEFT OUTER JOIN isi_vendedor v ON v.CodVen = x.Codigo
GROUP BY x.Codigo, v.NomeVendedor, x.Ano, x.Mes
GO
CREATE VIEW isi_view_ObjectivosAlcancadosVendedorAbertura AS
SELECT x.Codigo, v.NomeVendedor AS Nome, x.Ano, x.Mes, SUM(x.Previsto) AS Previsto, SUM(x.Realizado) AS Realizado, SUM(x.Realizado) - SUM(x.Previsto) AS Variacao
FROM (SELECT Codigo, Ano, Mes, Valor AS Previsto, 0 AS Realizado FROM isi_objectivos WHERE Tipo = 1
      UNION ALL
      SELECT p.CodVen, YEAR(p.Data), MONTH(p.Data), 0, d.ValorAprovado
      FROM isi_processo p INNER JOIN isi_pedidos d ON p.PedidoSeleccionado = d.Reg_id
      WHERE p.Estado = 100 AND p.Data IS NOT NULL) x
LEFT OUTER JOIN isi_vendedor v ON v.CodVen = x.Codigo
GROUP BY x.Codigo, v.NomeVendedor, x.Ano, x.Mes
GO
CREATE VIEW isi_view_ObjectivosAlcancadosFinanceiras AS
SELECT x.Codigo, f.Nome, x.Ano, x.Mes, SUM(x.Previsto) AS Previsto, SUM(x.Realizado) AS Realizado, SUM(x.Realizado) - SUM(x.Previsto) AS Variacao
FROM (SELECT Codigo, Ano, Mes, Valor AS Previsto, 0 AS Realizado FROM isi_objectivos WHERE Tipo = 0
      UNION ALL
      SELECT d.CodFinanceira, YEAR(p.dtRecPagamento), MONTH(p.dtRecPagamento), 0, d.ValorAprovado
      FROM isi_processo p INNER JOIN isi_pedidos d ON p.PedidoSeleccionado = d.Reg_id
      WHERE p.Estado = 100 AND p.dtRecPagamento IS NOT NULL) x
LEFT OUTER JOIN isi_financeiras f ON f.CodFinanceira = x.Codigo
GROUP BY x.Codigo, f.Nome, x.Ano, x.Mes
GO
CREATE VIEW isi_view_ObjectivosAlcancadosFinanceirasAbertura AS
SELECT x.Codigo, f.Nome, x.Ano, x.Mes, SUM(x.Previsto) AS Previsto, SUM(x.Realizado) AS Realizado, SUM(x.Realizado) - SUM(x.Previsto) AS Variacao
FROM (SELECT Codigo, Ano, Mes, Valor AS Previsto, 0 AS Realizado FROM isi_objectivos WHERE Tipo = 0
      UNION ALL
      SELECT d.CodFinanceira, YEAR(p.Data), MONTH(p.Data), 0, d.ValorAprovado
      FROM isi_processo p INNER JOIN isi_pedidos d ON p.PedidoSeleccionado = d.Reg_id
      WHERE p.Estado = 100 AND p.Data IS NOT NULL) x
LEFT OUTER JOIN isi_financeiras f ON f.CodFinanceira = x.Codigo
GROUP BY x.Codigo, f.Nome, x.Ano, x.Mes
GO
INSERT INTO isi_sistema (Numero, VersaoCatalogo) VALUES (5, 1)
GO
INSERT INTO isi_NivelAcesso (AcessLevel_Id, AcessLevel_Name) VALUES (0, N'Apenas Leitura'), (1, N'Utilizador'), (2, N'Administrador')
GO
INSERT INTO isi_Sectores (Sector_Id, Sector_Nome) VALUES (1, N'Sede')
GO
INSERT INTO isi_utilizadores (CodigoUtil, Nome, Nivel, palavrapasse, Activo) VALUES (N'admin', N'Administrador', 2, N'nqzv{', 0)
GO
INSERT INTO isi_Utilizador_Sector (CodigoUtil, Sector_Id) VALUES (N'admin', 1)
GO
INSERT INTO isi_tipoProcesso (TipoProcesso, Descricao, Automovel) VALUES (N'AUT', N'Crédito Automóvel', 1), (N'PES', N'Crédito Pessoal', 0)
GO
INSERT INTO isi_tipoFinanciamento (TipoFinac, Descricao) VALUES (N'CRD', N'Crédito'), (N'LEA', N'Leasing'), (N'ALD', N'Aluguer de Longa Duração')
GO
INSERT INTO isi_financeiras (CodFinanceira, Nome, Inactiva) VALUES (N'FIN01', N'Financeira', 0)
GO
INSERT INTO isi_Seguros (Seguros_Id, Seguros_Descricao) VALUES (1, N'Sem seguro'), (2, N'Seguro de vida'), (3, N'Seguro de vida e desemprego')
GO
INSERT INTO velvovo_TipoCombustivel (TipoCombustivel_Id, TipoCombustivel_Nome) VALUES (1, N'Gasolina'), (2, N'Gasóleo'), (3, N'GPL'), (4, N'Híbrido'), (5, N'Eléctrico')
GO
INSERT INTO isi_EstadoCivil (Id, Designacao) VALUES (0, N'Solteiro(a)'), (1, N'Casado(a)'), (2, N'União de facto'), (3, N'Divorciado(a)'), (4, N'Viúvo(a)')
GO
INSERT INTO isi_Habitacao (Id, Designacao) VALUES (0, N'Própria'), (1, N'Arrendada'), (2, N'Casa de familiares'), (3, N'Outra')
GO
INSERT INTO isi_SituacaoProfissional (Id, Designacao) VALUES (0, N'Trabalhador por conta de outrem'), (1, N'Trabalhador por conta própria'), (2, N'Reformado(a)'), (3, N'Desempregado(a)'), (4, N'Outra')
GO
INSERT INTO isi_SituacaoEmpresa (Id, Designacao) VALUES (0, N'Efectivo'), (1, N'Contrato a termo'), (2, N'Sócio-gerente'), (3, N'Outra')
GO
INSERT INTO isi_TituloResidencia (TituloResidencia_id, TituloResidencia) VALUES (0, N'Não aplicável'), (1, N'Autorização de residência temporária'), (2, N'Autorização de residência permanente'), (3, N'Certificado de registo de cidadão da UE')
GO
INSERT INTO isi_DespesasDossier (txIva, minimo, maximo, despesas) VALUES (0.23, 1000, 9999.99, 100), (0.23, 10000, 75000, 150)
GO
INSERT INTO isi_PrazoCoef (Meses, Coeficiente, ValorMinimo) VALUES (12, 0.0879, 50), (24, 0.0461, 50), (36, 0.0323, 50), (48, 0.0254, 50), (60, 0.0212, 50), (72, 0.0185, 50), (84, 0.0166, 50)
GO
INSERT INTO isi_Configuracao (Chave, Descricao, Valor) VALUES (2, N'Destinatário dos e-mails de aprovação (1 = comercial; outro valor = 1º titular)', N'0')
GO
INSERT INTO isi_Dicionario_eMail (Tipo, Titulo, modelo) VALUES (1, N'Geral', N'Geral.html'), (2, N'Solicitação de Documentos / Aprovação Condicional', N'Documentos.html'), (3, N'Aprovação', N'Aprovacao.html')
GO
INSERT INTO isi_Dicionario_Mapas (id, Report) VALUES
    (1, N'Proponentes.rpt'), (3, N'ProponentesFraude.rpt'),
    (10, N'ExtractoContaPontoVenda.rpt'), (11, N'FichaPontoVenda.rpt'), (12, N'AnaliseATR.rpt'),
    (20, N'Comerciais.rpt'), (30, N'Financeiras.rpt'),
    (40, N'Propostas.rpt'), (41, N'PropostasComercialAgente.rpt'), (42, N'PropostasRecusadas.rpt'), (43, N'CapasProposta.rpt'),
    (44, N'FaxAprovacao.rpt'), (45, N'FaxRecusa.rpt'), (46, N'CartaResponsabilidadeAgente.rpt'), (47, N'CartaResponsabilidadeCliente.rpt'),
    (48, N'ContratoPrestacaoServicos.rpt'),
    (50, N'ProcessosParaComissoes.rpt'), (51, N'ComissoesAgente.rpt'), (52, N'ComissoesAgenteDetalhadas.rpt'), (53, N'ComissoesComerciais.rpt'),
    (54, N'ReparticaoComissoes.rpt'), (55, N'ReparticaoComissoesFornecedores.rpt'),
    (60, N'Producao.rpt'), (61, N'ProducaoFinanciada.rpt'), (62, N'ProducaoFinanciadaComercial.rpt'), (63, N'ProducaoLiquidadaAntecipadamente.rpt'),
    (64, N'LiquidacoesAntecipadas.rpt'), (65, N'PercLiquidacoesAntecipadas.rpt'),
    (70, N'FinanciamentosATerminar.rpt'), (71, N'MovimentosFinanceirosSemNumero.rpt')
GO
