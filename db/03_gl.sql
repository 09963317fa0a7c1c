-- Ledger database (Myconfig.xml: StrdbGL). start.sh creates it; the screens that use it add
-- their tables here.
USE `nornemex_gl`;
