#!/usr/bin/env bash
# Stand-ins dos servidores do fabricante, todos nesta máquina (pode rodar de novo):
#  - banco: PostgreSQL com o esquema de src/schema.sql, no lugar do SQL Server;
#  - site de configurações: site/spamlive.config servido em http://www.empresa-exemplo.example/;
#  - correio: aiosmtpd em 127.0.0.1:587, para smtp.empresa-exemplo.example e smtp.melvivex.example;
#    cada mensagem recebida fica em /tmp/buscaemails-correio.log.
# Uma entrada em /etc/hosts aponta esses nomes para 127.0.0.1.
set -euo pipefail
aqui="$(cd "$(dirname "$0")" && pwd)"
pacotes=""
command -v mono >/dev/null || pacotes+=" mono-complete"
command -v xvfb-run >/dev/null || pacotes+=" xvfb"
command -v pg_ctlcluster >/dev/null || pacotes+=" postgresql"
/usr/bin/python3 -c "import aiosmtpd" 2>/dev/null || pacotes+=" python3-aiosmtpd"
if [ -n "$pacotes" ]; then
  apt-get update -q && DEBIAN_FRONTEND=noninteractive apt-get install -y -q $pacotes
fi

grep -q "www.empresa-exemplo.example" /etc/hosts ||
  echo "127.0.0.1 www.empresa-exemplo.example smtp.empresa-exemplo.example smtp.melvivex.example" >> /etc/hosts

versao=$(pg_lsclusters -h | awk 'NR==1{print $1}')
pg_ctlcluster "$versao" main start 2>/dev/null || true
until su postgres -c "psql -qAtc 'select 1'" >/dev/null 2>&1; do sleep 1; done
if [ -z "$(su postgres -c "psql -qAtc \"select 1 from pg_roles where rolname='buscaemails'\"")" ]; then
  su postgres -c "psql -qc \"create role buscaemails login password 'buscaemails'\""
  su postgres -c "createdb -O buscaemails buscaemails"
  # o T-SQL que o programa usa: GETDATE() e + entre textos
  PGPASSWORD=buscaemails psql -q -h 127.0.0.1 -U buscaemails buscaemails <<'SQL'
CREATE FUNCTION getdate() RETURNS timestamp AS 'SELECT localtimestamp' LANGUAGE sql;
CREATE OPERATOR + (LEFTARG = text, RIGHTARG = text, FUNCTION = textcat);
SQL
  PGPASSWORD=buscaemails psql -q -h 127.0.0.1 -U buscaemails buscaemails -f "$aqui/../src/schema.sql"
fi
# datas em texto no formato brasileiro (dd/MM/yyyy), como o servidor do fabricante as aceita
su postgres -c "psql -qc \"alter database buscaemails set datestyle = 'ISO, DMY'\""

if ! (exec 3<>/dev/tcp/127.0.0.1/587) 2>/dev/null; then
  setsid nohup /usr/bin/python3 -u -m aiosmtpd -n -l 127.0.0.1:587 >> /tmp/buscaemails-correio.log 2>&1 < /dev/null &
fi
if ! (exec 3<>/dev/tcp/127.0.0.1/80) 2>/dev/null; then
  setsid nohup /usr/bin/python3 -m http.server 80 --bind 127.0.0.1 --directory "$aqui/site" > /dev/null 2>&1 < /dev/null &
fi
for porta in 587 80; do
  until (exec 3<>/dev/tcp/127.0.0.1/$porta) 2>/dev/null; do sleep 1; done
done
