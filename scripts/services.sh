#!/usr/bin/env bash
# Starts, on this machine only, what MasterEmp talks to here (each in place of a host this machine
# lacks): MariaDB for the two Access files (databases EmployeeData and EmployeeLang, created from
# src/Database when absent), a local SMTP sink storing each message, the update web server serving
# stubs/updates as www.updates.example, and CUPS with a PDF printer. Safe to run more than once.
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
var=${MASTEREMP_VAR:-/var/tmp/masteremp}
mkdir -p "$var/mail/new" "$var/mail/cur" "$var/mail/tmp" "$var/pdf" && chmod 1777 "$var/pdf"

cat > /etc/mysql/mariadb.conf.d/90-masteremp.cnf <<'CNF'
[mysqld]
lower_case_table_names = 1
bind-address = 127.0.0.1
sql_mode = NO_ENGINE_SUBSTITUTION
log_bin_trust_function_creators = 1
CNF
if ! mysqladmin --protocol=socket ping >/dev/null 2>&1; then
    mkdir -p /run/mysqld && chown mysql:mysql /run/mysqld
    (mysqld_safe >/dev/null 2>&1 &)
    for i in $(seq 1 60); do mysqladmin --protocol=socket ping >/dev/null 2>&1 && break; sleep 1; done
fi
mysql -e "CREATE USER IF NOT EXISTS 'masteremp'@'localhost' IDENTIFIED BY 'masteremp'; GRANT ALL ON EmployeeData.* TO 'masteremp'@'localhost'; GRANT ALL ON EmployeeLang.* TO 'masteremp'@'localhost'"
for db in EmployeeData EmployeeLang; do
    if [ -z "$(mysql -N -e "SHOW DATABASES LIKE '$db'")" ]; then
        mysql -e "CREATE DATABASE $db CHARACTER SET utf8mb4"
        mysql "$db" < "$root/src/Database/$db.sql"
    fi
done

# Mail: the seeded Supplier row names this machine as the SMTP server.
if ! (exec 3<>/dev/tcp/127.0.0.1/25) 2>/dev/null; then
    (setsid /usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:25 -c aiosmtpd.handlers.Mailbox "$var/mail" >/dev/null 2>&1 &)
fi
# Update server: www.updates.example points at this machine.
grep -q 'www.updates.example' /etc/hosts || echo '127.0.0.1 www.updates.example' >> /etc/hosts
if ! (exec 3<>/dev/tcp/127.0.0.1/80) 2>/dev/null; then
    (setsid /usr/bin/python3 -m http.server 80 --bind 127.0.0.1 --directory "$root/stubs/updates" >/dev/null 2>&1 &)
fi
# Printer: CUPS with cups-pdf as the default printer; printed pages land in $var/pdf.
if ! lpstat -r 2>/dev/null | grep -q 'is running'; then
    sed -i "s|^Out .*|Out $var/pdf|; s|^#\?AnonDirName .*|AnonDirName $var/pdf|" /etc/cups/cups-pdf.conf
    (cupsd >/dev/null 2>&1 || true)
    for i in $(seq 1 20); do lpstat -r 2>/dev/null | grep -q 'is running' && break; sleep 0.5; done
fi
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF >/dev/null
for i in $(seq 1 20); do (exec 3<>/dev/tcp/127.0.0.1/25) 2>/dev/null && (exec 3<>/dev/tcp/127.0.0.1/80) 2>/dev/null && break; sleep 0.5; done
