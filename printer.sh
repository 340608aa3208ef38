# Sourced by start.sh and test.sh: a printer for the report's printing and print preview, cups
# with its PDF printer (PDF, the default printer; files in ~/PDF), started if not running.
if command -v cupsd >/dev/null; then
    lpstat -r | grep -q "is running" || cupsd
    lpstat -v PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
    lpadmin -d PDF
fi
