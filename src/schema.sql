-- Tabelas do servidor do BuscaEmails, com as colunas na ordem em que os INSERT sem lista de
-- colunas as preenchem.
CREATE TABLE compras (codigo integer PRIMARY KEY, datacadastro timestamp, email text, id text, codigoitem text, qtd integer, valor text, moeda text);
CREATE TABLE disparos (codigo integer PRIMARY KEY, datacadastro timestamp, email text, qtd integer);
CREATE TABLE emails (codigo integer PRIMARY KEY, datacadastro timestamp, email text, responsavel text, palavras text, tipobusca integer, removido integer, status integer, cep text, telefone text);
CREATE TABLE produtos (codigo integer PRIMARY KEY, datacadastro timestamp, codigoitem text, descricaoitem text, valoritem numeric(10,2), ativo text, obs text);
CREATE TABLE solicitacoes (codigo integer PRIMARY KEY, datacadastro timestamp, codigoitem text, nome text, email text, ddd text, telefone text);
CREATE TABLE parametros (codigo text PRIMARY KEY, versao text, linkupdate text);

INSERT INTO produtos VALUES
 (1, localtimestamp, '0001', 'Pacote com 300 Endereços de e-mails', 29.90, 'S', ''),
 (2, localtimestamp, '0002', 'Habilitar Buscas de E-mails', 49.90, 'S', ''),
 (3, localtimestamp, '0003', 'Pacote com 1000 (Mil) Disparos', 19.90, 'S', ''),
 (4, localtimestamp, '0004', 'Pacote com 5000 (Cinco Mil) Disparos', 89.90, 'S', ''),
 (5, localtimestamp, '0005', 'Pacote com 10.000 (Dez Mil) Disparos', 159.90, 'S', '');

INSERT INTO parametros VALUES ('1', '1.2.1.0', 'http://www.empresa-exemplo.example/instalador.exe');
