-- Every database, table and column that the SQL of the program names (src/*.vb and the modPesquisa
-- p3Tabela/p7/p8 arrays). The integration databases carry the names of the seeded configuracoes
-- rows bd.integracao.vida/almox/imob/linkcenter. Run as one script on a connection without a
-- default database.

DROP DATABASE IF EXISTS veiculos;
CREATE DATABASE veiculos CHARACTER SET utf8mb4;
USE veiculos;

CREATE TABLE configuracoes (nome VARCHAR(100) PRIMARY KEY, valor VARCHAR(255));

-- the company/branch that frmSelecionarRegional picks and report headers show
CREATE TABLE empresa (id INT AUTO_INCREMENT PRIMARY KEY, nome VARCHAR(255), logo VARCHAR(255));

-- GravaRastreamento writes, frmRastreamento lists
CREATE TABLE rastreamento (id INT AUTO_INCREMENT PRIMARY KEY, id_usuario INT, nome_usuario VARCHAR(100),
  data_hora DATETIME, maquina VARCHAR(100), descricao TEXT);

CREATE TABLE veiculo (id INT AUTO_INCREMENT PRIMARY KEY, descricao VARCHAR(255), placa VARCHAR(20),
  indicativo VARCHAR(50), descricao_marca VARCHAR(255), ano VARCHAR(10), modelo VARCHAR(100),
  capacidade DOUBLE, km DOUBLE, munck TINYINT NOT NULL DEFAULT 0, ativo TINYINT NOT NULL DEFAULT 1,
  id_usuario INT, nome_usuario VARCHAR(100), data_usuario DATETIME);

CREATE TABLE marca (id INT AUTO_INCREMENT PRIMARY KEY, descricao VARCHAR(255),
  id_usuario INT, nome_usuario VARCHAR(100), data_usuario DATETIME);

CREATE TABLE colaborador (id INT AUTO_INCREMENT PRIMARY KEY, id_empresa INT, nome VARCHAR(255),
  cpf VARCHAR(20), rg VARCHAR(20), descricao_setor VARCHAR(255), profissao VARCHAR(255),
  data_validade DATE, ativo TINYINT NOT NULL DEFAULT 1,
  id_usuario INT, nome_usuario VARCHAR(100), data_usuario DATETIME);

CREATE TABLE equipe (id INT AUTO_INCREMENT PRIMARY KEY, descricao VARCHAR(255), data_inicio DATETIME,
  data_fim DATETIME, id_veiculo INT NOT NULL DEFAULT 0, descricao_veiculo VARCHAR(255), placa VARCHAR(20),
  indicativo VARCHAR(50), capacidade DOUBLE, data DATETIME, id_usuario INT, data_hora_usuario DATETIME);

CREATE TABLE equipe_det (id INT AUTO_INCREMENT PRIMARY KEY, id_equipe INT, id_colaborador INT,
  nome VARCHAR(255), encarregado TINYINT NOT NULL DEFAULT 0, motorista TINYINT NOT NULL DEFAULT 0);

CREATE TABLE tipo_movto (id INT AUTO_INCREMENT PRIMARY KEY, descricao VARCHAR(255),
  id_usuario INT, nome_usuario VARCHAR(100), data_usuario DATETIME);

CREATE TABLE tipo_custo (id INT AUTO_INCREMENT PRIMARY KEY, descricao VARCHAR(255),
  id_usuario INT, nome_usuario VARCHAR(100), data_usuario DATETIME);

CREATE TABLE tipo_agenda (id INT AUTO_INCREMENT PRIMARY KEY, descricao VARCHAR(255),
  id_usuario INT, nome_usuario VARCHAR(100), data_usuario DATETIME);

CREATE TABLE motivo_saida (id INT AUTO_INCREMENT PRIMARY KEY, descricao VARCHAR(255),
  ativo TINYINT NOT NULL DEFAULT 1, id_usuario INT, nome_usuario VARCHAR(100), data_usuario DATETIME);

CREATE TABLE hp_trabalho_executado (id INT AUTO_INCREMENT PRIMARY KEY, codigo VARCHAR(50),
  descricao VARCHAR(255), id_usuario INT, nome_usuario VARCHAR(100), data_usuario DATETIME);

CREATE TABLE produto (id INT AUTO_INCREMENT PRIMARY KEY, descricao VARCHAR(255), unidade VARCHAR(20));

CREATE TABLE custo_outros (id INT AUTO_INCREMENT PRIMARY KEY, data DATE, id_tipo_custo INT,
  descricao_tipo_custo VARCHAR(255), valor DECIMAL(15,4), id_veiculo INT, descricao_veiculo VARCHAR(255),
  observacoes TEXT, numero_nf VARCHAR(50), data_nf DATE, cfop INT, valor_nf DECIMAL(15,4),
  id_fornecedor INT, descricao_fornecedor VARCHAR(255),
  data_proxima_manutencao_periodica DATE, km_proxima_manutencao_periodica DOUBLE,
  id_usuario INT, nome_usuario VARCHAR(100), data_usuario DATETIME);

CREATE TABLE custo_outros_det (id INT AUTO_INCREMENT PRIMARY KEY, id_custo INT, id_produto INT,
  descricao_produto VARCHAR(255), unidade_produto VARCHAR(20), quantidade_produto DECIMAL(15,4),
  valor_unitario_produto DECIMAL(15,4), valor_total_produto DECIMAL(15,4),
  FOREIGN KEY (id_custo) REFERENCES custo_outros (id) ON DELETE CASCADE);

CREATE TABLE manutencao_periodica (id INT AUTO_INCREMENT PRIMARY KEY, id_custo_outros INT, id_tipo_custo INT,
  id_veiculo INT, descricao_veiculo VARCHAR(255), data_manutencao_periodica DATE,
  km_manutencao_periodica DOUBLE, data_proxima_manutencao_periodica DATE,
  km_proxima_manutencao_periodica DOUBLE, observacao_manutencao_periodica TEXT,
  data_manutencao_concluida DATE, id_usuario_cadastro INT, nome_usuario_cadastro VARCHAR(100),
  data_usuario_cadastro DATETIME,
  FOREIGN KEY (id_custo_outros) REFERENCES custo_outros (id) ON DELETE CASCADE);

CREATE TABLE requisicao (id INT AUTO_INCREMENT PRIMARY KEY, data DATE, id_veiculo INT,
  descricao_veiculo VARCHAR(255), indicativo VARCHAR(50), placa VARCHAR(20),
  descricao_requisitante VARCHAR(255), descricao_motorista VARCHAR(255), data_baixa DATE,
  data_cancelamento DATETIME, id_usuario INT, nome_usuario VARCHAR(100), data_usuario DATETIME);

CREATE TABLE custo_combustivel (id INT AUTO_INCREMENT PRIMARY KEY, data DATE, id_veiculo INT,
  descricao_veiculo VARCHAR(255), placa VARCHAR(20), km DOUBLE, km_rodado DOUBLE,
  quantidade DECIMAL(15,4), valor_unitario DECIMAL(15,4), valor_total DECIMAL(15,4),
  media_km_litro DOUBLE, media_km_reais DOUBLE, id_requisicao INT, id_fornecedor INT,
  descricao_fornecedor VARCHAR(255), id_usuario INT, nome_usuario VARCHAR(100), data_usuario DATETIME);

CREATE TABLE movto_colaborador (id INT AUTO_INCREMENT PRIMARY KEY, id_colaborador INT,
  nome_colaborador VARCHAR(255), data DATE, id_ordem INT, tipo_ordem VARCHAR(10), ordem VARCHAR(50),
  subordem VARCHAR(50), descricao_ordem VARCHAR(255), id_evento INT, descricao_evento VARCHAR(255),
  quantidade_horas DOUBLE, id_usuario INT, nome_usuario VARCHAR(100), data_usuario DATETIME);

CREATE TABLE movto_hora (id INT AUTO_INCREMENT PRIMARY KEY, ordem VARCHAR(50), subordem VARCHAR(50),
  descricao_ordem VARCHAR(255), tipo VARCHAR(10), id_colaborador INT, nome_colaborador VARCHAR(255),
  quantidade_minuto DOUBLE);

CREATE TABLE movto_veiculo (id INT AUTO_INCREMENT PRIMARY KEY, data DATE, descricao TEXT, id_veiculo INT,
  descricao_veiculo VARCHAR(255), indicativo VARCHAR(50), placa VARCHAR(20), hora_saida DATETIME,
  hora_chegada DATETIME, munck_inicio DATETIME, munck_fim DATETIME, km_saida DOUBLE, km_chegada DOUBLE,
  id_motivo_saida INT, descricao_motivo_saida VARCHAR(255), id_ordem INT, ordem VARCHAR(50),
  subordem VARCHAR(50), descricao_ordem VARCHAR(255), tipo VARCHAR(10), odd TINYINT NOT NULL DEFAULT 0,
  data_cancelamento DATETIME, id_usuario INT, nome_usuario VARCHAR(100), data_usuario DATETIME);

CREATE TABLE movto_veiculo_det (id INT AUTO_INCREMENT PRIMARY KEY, id_movto_veiculo INT, id_colaborador INT,
  nome_colaborador VARCHAR(255), id_usuario INT, nome_usuario VARCHAR(100), data_usuario DATETIME);

CREATE TABLE movto_veiculo_ordem (id INT AUTO_INCREMENT PRIMARY KEY, id_movto_veiculo INT, id_ordem INT,
  ordem VARCHAR(50), subordem VARCHAR(50), descricao VARCHAR(255), tipo VARCHAR(10),
  odd TINYINT NOT NULL DEFAULT 0);

CREATE TABLE movto_veiculo_os (id INT AUTO_INCREMENT PRIMARY KEY, id_movto_veiculo INT, id_os INT,
  protocolo INT, descricao VARCHAR(255));

CREATE TABLE movto_veiculo_historico (id INT AUTO_INCREMENT PRIMARY KEY, id_movto_veiculo INT,
  historico TEXT, data DATETIME, id_usuario INT, nome_usuario VARCHAR(100));

CREATE TABLE colaborador_salario (id INT AUTO_INCREMENT PRIMARY KEY, ano_mes INT, id_colaborador INT,
  salario_vantagens DECIMAL(15,4), ferias DECIMAL(15,4), um_terco DECIMAL(15,4),
  decimo_terceiro DECIMAL(15,4), inss DECIMAL(15,4), fgts DECIMAL(15,4), conv_medico DECIMAL(15,4),
  conv_odonto DECIMAL(15,4), seguro_vida DECIMAL(15,4), vale_alimentacao DECIMAL(15,4),
  custo_hora DECIMAL(15,4), horas_mes DOUBLE, remuneracao_hora DECIMAL(15,4),
  encargos_hora DECIMAL(15,4), beneficios_hora DECIMAL(15,4), importado TINYINT NOT NULL DEFAULT 0);

-- what the monthly closing leaves for the reports
CREATE TABLE mensal (id INT AUTO_INCREMENT PRIMARY KEY, ano_mes INT, tipo VARCHAR(50),
  modelo_ordem VARCHAR(10), valor_total DECIMAL(15,4));

CREATE TABLE mensal_colaborador (id INT AUTO_INCREMENT PRIMARY KEY, ano_mes INT, id_colaborador INT,
  nome_colaborador VARCHAR(255), id_ordem INT, tipo_ordem VARCHAR(10), ordem VARCHAR(50), subordem VARCHAR(50),
  descricao_ordem VARCHAR(255), quantidade_horas DOUBLE, custo_hora DECIMAL(15,4), valor_total DECIMAL(15,4));

CREATE TABLE rel_colaborador_sintetico (id INT AUTO_INCREMENT PRIMARY KEY, nr_pizza INT, ano_mes INT,
  tipo VARCHAR(50), valor DECIMAL(15,4), id_usuario INT);

CREATE TABLE vida_justificativa (id INT AUTO_INCREMENT PRIMARY KEY, ano_mes INT, justificativa TEXT,
  id_usuario INT, nome_usuario VARCHAR(100), data_hora_usuario DATETIME);

-- frmCadastroClassContabil: the Vida accounting classifications
CREATE TABLE class_contabil (id INT AUTO_INCREMENT PRIMARY KEY, classificacao VARCHAR(50), descricao VARCHAR(255));

-- users and access profiles
DROP DATABASE IF EXISTS nss;
CREATE DATABASE nss CHARACTER SET utf8mb4;
USE nss;

CREATE TABLE usuario (id INT AUTO_INCREMENT PRIMARY KEY, nome VARCHAR(100), login VARCHAR(50),
  senha VARCHAR(100), perfil_menus INT NOT NULL DEFAULT 0);

CREATE TABLE permissao_menu (id_permissao INT AUTO_INCREMENT PRIMARY KEY, descricao VARCHAR(255));

CREATE TABLE permissao_menu_det (id_detalhe INT AUTO_INCREMENT PRIMARY KEY, id_permissao INT,
  name VARCHAR(255), habilitado TINYINT NOT NULL DEFAULT 1);

-- bd.integracao.vida: the work orders
DROP DATABASE IF EXISTS vida;
CREATE DATABASE vida CHARACTER SET utf8mb4;
USE vida;

CREATE TABLE cad_ordem (id_ordem INT AUTO_INCREMENT PRIMARY KEY, cod_ordem VARCHAR(50),
  sub_ordem VARCHAR(50), modelo_ordem VARCHAR(10), descricao VARCHAR(255), motivo VARCHAR(255),
  beneficiado VARCHAR(255), acoc_dt_emissao DATE, id_orcamento_string VARCHAR(50));

-- bd.integracao.almox: suppliers and their contacts
DROP DATABASE IF EXISTS almox;
CREATE DATABASE almox CHARACTER SET utf8mb4;
USE almox;

CREATE TABLE fornecedor (id INT AUTO_INCREMENT PRIMARY KEY, nome VARCHAR(255), cnpj VARCHAR(20),
  endereco VARCHAR(255), municipio VARCHAR(100), uf CHAR(2), telefone VARCHAR(30),
  ativo TINYINT NOT NULL DEFAULT 1);

CREATE TABLE fornecedor_contato (id INT AUTO_INCREMENT PRIMARY KEY, id_fornecedor INT, nome VARCHAR(255),
  endereco VARCHAR(255), cidade VARCHAR(100), uf CHAR(2), email VARCHAR(100), telefone VARCHAR(30),
  celular VARCHAR(30));

-- bd.integracao.imob: fixed assets
DROP DATABASE IF EXISTS imob;
CREATE DATABASE imob CHARACTER SET utf8mb4;
USE imob;

CREATE TABLE imob (registro INT AUTO_INCREMENT PRIMARY KEY, id INT, sequencia INT,
  descricao_uar VARCHAR(255), unidade VARCHAR(20), forma_imobil CHAR(1), num_patrimonial VARCHAR(50));

-- bd.integracao.linkcenter: service orders (protocol id, sub-order id_sub) and their history
DROP DATABASE IF EXISTS linkcenter;
CREATE DATABASE linkcenter CHARACTER SET utf8mb4;
USE linkcenter;

CREATE TABLE os (id INT NOT NULL, id_sub INT NOT NULL, id_class_comercial INT,
  descr_class_comercial VARCHAR(255), data DATETIME, data_agendamento DATETIME, id_consumidor INT,
  id_uc INT, id_reclamante INT, nome VARCHAR(255), descricao_motivo VARCHAR(255), historico TEXT,
  data_conclusao DATETIME, data_cancelamento DATETIME, PRIMARY KEY (id, id_sub));

CREATE TABLE os_historico (id INT AUTO_INCREMENT PRIMARY KEY, id_atendimento INT, id_sub INT,
  historico TEXT, data DATETIME, id_uc INT, id_consumidor INT, id_reclamante INT, id_usuario INT,
  data_hora_usuario DATETIME);

-- frmAgendaVeiculo: the vehicles' bookings by date, each with its tipo_agenda
USE veiculos;
CREATE TABLE agenda_veiculo (id INT AUTO_INCREMENT PRIMARY KEY, data DATE, id_veiculo INT, id_tipo_agenda INT,
  descricao VARCHAR(255));

-- frmLancamentoCusto: custo_outros keeps its periodic maintenance's next date and km (LocalizarCusto
-- reads them through `t1`.* before the manutencao_periodica columns of the same names, and the main
-- window's alerts read them); a maintenance marked done in frmManutencaoPeriodica leaves them empty.
CREATE TRIGGER manutencao_periodica_ai AFTER INSERT ON manutencao_periodica FOR EACH ROW
  UPDATE custo_outros SET data_proxima_manutencao_periodica = NEW.data_proxima_manutencao_periodica,
  km_proxima_manutencao_periodica = NEW.km_proxima_manutencao_periodica WHERE id = NEW.id_custo_outros;
CREATE TRIGGER manutencao_periodica_au AFTER UPDATE ON manutencao_periodica FOR EACH ROW
  UPDATE custo_outros SET
  data_proxima_manutencao_periodica = IF(ISNULL(NEW.data_manutencao_concluida), NEW.data_proxima_manutencao_periodica, NULL),
  km_proxima_manutencao_periodica = IF(ISNULL(NEW.data_manutencao_concluida), NEW.km_proxima_manutencao_periodica, NULL)
  WHERE id = NEW.id_custo_outros;
