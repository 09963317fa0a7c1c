-- Personnel database (Myconfig.xml: StrdbPersonalia). start.sh creates it; the screens that
-- use it add their tables here.
USE `personalia`;
