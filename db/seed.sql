-- The rows the program needs to start: the admin user, one company and the settings it reads.

USE nss;
INSERT INTO usuario (id, nome, login, senha, perfil_menus) VALUES (1, 'Administrador', 'admin', 'admin', 0);

USE veiculos;
INSERT INTO empresa (id, nome, logo) VALUES (1, 'Empresa', '');

-- ano_mes: the open month (yyyymm); versao_banco: the steps of atualizaBancoDeDados this schema holds
INSERT INTO configuracoes (nome, valor) VALUES
  ('ano_mes', '202612'),
  ('bd.integracao.vida', 'vida'),
  ('bd.integracao.almox', 'almox'),
  ('bd.integracao.imob', 'imob'),
  ('bd.integracao.linkcenter', 'linkcenter'),
  ('km_movimento', '500'),
  ('ordem.comACOC', 'N'),
  ('versao_banco', '2');
