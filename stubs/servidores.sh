#!/usr/bin/env bash
# Stand-ins dos servidores do fabricante, todos nesta máquina (pode rodar de novo):
#  - banco: PostgreSQL com o esquema de src/schema.sql, no lugar do SQL Server;
#  - site de configurações: site/spamlive.config servido em http://www.empresa-exemplo.example/;
#  - correio: aiosmtpd em 127.0.0.1:587, para smtp.empresa-exemplo.example e smtp.melvivex.example,
#    com STARTTLS exigido antes do envio; o certificado, feito aqui para esses dois nomes, entra nos
#    certificados confiados do sistema e do Mono. Cada mensagem recebida fica em
#    /tmp/buscaemails-correio.log.
# Uma entrada em /etc/hosts aponta esses nomes para 127.0.0.1.
set -euo pipefail
aqui="$(cd "$(dirname "$0")" && pwd)"
pacotes=""
command -v mono >/dev/null || pacotes+=" mono-complete"
command -v xvfb-run >/dev/null || pacotes+=" xvfb"
command -v pg_ctlcluster >/dev/null || pacotes+=" postgresql"
command -v openssl >/dev/null || pacotes+=" openssl"
/usr/bin/python3 -c "import aiosmtpd" 2>/dev/null || pacotes+=" python3-aiosmtpd"
if [ -n "$pacotes" ]; then
  apt-get update -q && DEBIAN_FRONTEND=noninteractive apt-get install -y -q $pacotes
fi

grep -q "www.empresa-exemplo.example" /etc/hosts ||
  echo "127.0.0.1 www.empresa-exemplo.example smtp.empresa-exemplo.example smtp.melvivex.example" >> /etc/hosts

certificado=/usr/local/share/ca-certificates/buscaemails-correio.crt
chave=/etc/ssl/private/buscaemails-correio.key
if [ ! -f "$certificado" ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=smtp.empresa-exemplo.example" \
    -addext "subjectAltName=DNS:smtp.empresa-exemplo.example,DNS:smtp.melvivex.example" \
    -addext "basicConstraints=critical,CA:TRUE" -keyout "$chave" -out "$certificado" 2>/dev/null
  update-ca-certificates >/dev/null
fi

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
  # o SmtpClient do Mono negocia só TLS 1.0, que o OpenSSL do Debian recusa por padrão; o AUTH
  # que o cliente manda depois do STARTTLS é aceito, como num servidor de testes
  CERTIFICADO="$certificado" CHAVE="$chave" setsid nohup /usr/bin/python3 -u -W ignore -c '
import asyncio, os, ssl, sys
from aiosmtpd.handlers import Debugging
from aiosmtpd.smtp import SMTP, AuthResult
tls = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
tls.minimum_version = ssl.TLSVersion.TLSv1
tls.set_ciphers("DEFAULT@SECLEVEL=0")
tls.load_cert_chain(os.environ["CERTIFICADO"], os.environ["CHAVE"])
laco = asyncio.new_event_loop()
laco.run_until_complete(laco.create_server(lambda: SMTP(Debugging(sys.stdout), tls_context=tls, require_starttls=True,
    authenticator=lambda *pedido: AuthResult(success=True)), "127.0.0.1", 587))
laco.run_forever()' >> /tmp/buscaemails-correio.log 2>&1 < /dev/null &
fi
if ! (exec 3<>/dev/tcp/127.0.0.1/80) 2>/dev/null; then
  setsid nohup /usr/bin/python3 -m http.server 80 --bind 127.0.0.1 --directory "$aqui/site" > /dev/null 2>&1 < /dev/null &
fi
for porta in 587 80; do
  until (exec 3<>/dev/tcp/127.0.0.1/$porta) 2>/dev/null; do sleep 1; done
done
