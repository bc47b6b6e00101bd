#!/bin/sh
# Starts the mail stand-in for smtp.free.fr (see serveur.py) in the background:
# makes and trusts (for Mono) a self-signed certificate for smtp.free.fr, points smtp.free.fr
# at 127.0.0.1 in /etc/hosts and listens on 127.0.0.1:25. Run as root.
# Messages land in $PAYE_SMTP/messages (default /tmp/paye-smtp/messages).
set -e
dossier=${PAYE_SMTP:-/tmp/paye-smtp}
mkdir -p "$dossier"
if [ ! -f "$dossier/cert.pem" ]; then
    openssl req -x509 -newkey rsa:2048 -nodes -days 365 -subj "/CN=smtp.free.fr" \
        -addext "subjectAltName=DNS:smtp.free.fr" \
        -keyout "$dossier/key.pem" -out "$dossier/cert.pem" 2>/dev/null
    # One made before for smtp.free.fr, trusted under the same file name, would hide the new one.
    rm -f "$HOME/.config/.mono/new-certs/Trust/$(openssl x509 -noout -subject_hash -in "$dossier/cert.pem").0"
    cert-sync --quiet --user "$dossier/cert.pem"
fi
grep -q "smtp.free.fr" /etc/hosts || echo "127.0.0.1 smtp.free.fr" >> /etc/hosts
nohup /usr/bin/python3 "$(dirname "$0")/serveur.py" "$dossier" > "$dossier/serveur.log" 2>&1 &
echo $! > "$dossier/serveur.pid"
for i in $(seq 50); do
    grep -q "127.0.0.1:25" "$dossier/serveur.log" 2>/dev/null && exit 0
    sleep 0.2
done
cat "$dossier/serveur.log"
exit 1
