-- The account store: schema and shipped data, in SQLite's SQL.
-- The build makes AccountStore.mdb in the output folder from this file (sqlite3), the file that
-- My.Settings.AccountStoreConnectionString names ("Data Source=|DataDirectory|\AccountStore.mdb");
-- the program reaches it through the OleDb stand-in in stubs/OleDb.vb.
-- Text is compared without regard to case (COLLATE NOCASE), as Jet does and as DataSet1's keys do,
-- so "Inbox" and "INBOX" are one key, and Get Settings finds "Gmail.com" under "gmail.com".

BEGIN TRANSACTION;

-- Accounts (IsSystem 0, added and edited by the program) and the settings of a few known
-- providers (IsSystem 1, shipped here, hidden from the account store grid). Get Settings looks a
-- domain up in Custom1. Custom2 is the account type ("IMAP" or "POP"), Custom3 the selected
-- mailboxes joined with "|". Port and SSL are text, as the program writes them ("995", "True").
CREATE TABLE Table1 (
    AccName   TEXT COLLATE NOCASE NOT NULL PRIMARY KEY,
    AccPass   TEXT COLLATE NOCASE,
    Popserver TEXT COLLATE NOCASE,
    Popport   TEXT COLLATE NOCASE,
    EnableSSL TEXT COLLATE NOCASE,
    Custom1   TEXT COLLATE NOCASE,
    Custom2   TEXT COLLATE NOCASE,
    Custom3   TEXT COLLATE NOCASE,
    IsSystem  INTEGER NOT NULL DEFAULT 0
);

INSERT INTO Table1 (AccName, AccPass, Popserver, Popport, EnableSSL, Custom1, Custom2, Custom3, IsSystem) VALUES ('gmail.com', '', 'pop.gmail.com', '995', 'True', 'gmail.com', 'POP', '', 1);
INSERT INTO Table1 (AccName, AccPass, Popserver, Popport, EnableSSL, Custom1, Custom2, Custom3, IsSystem) VALUES ('yahoo.com', '', 'pop.mail.yahoo.com', '995', 'True', 'yahoo.com', 'POP', '', 1);
INSERT INTO Table1 (AccName, AccPass, Popserver, Popport, EnableSSL, Custom1, Custom2, Custom3, IsSystem) VALUES ('aol.com', '', 'pop.aol.com', '995', 'True', 'aol.com', 'POP', '', 1);
INSERT INTO Table1 (AccName, AccPass, Popserver, Popport, EnableSSL, Custom1, Custom2, Custom3, IsSystem) VALUES ('gmx.com', '', 'pop.gmx.com', '995', 'True', 'gmx.com', 'POP', '', 1);

-- Mailbox names offered by the mailbox filter lists. The lists show them in the order added
-- (the table adapter orders by rowid), and their delete never removes the first twelve: these.
CREATE TABLE Table2 (
    MailboxName TEXT COLLATE NOCASE NOT NULL PRIMARY KEY
);

INSERT INTO Table2 (MailboxName) VALUES ('Inbox');
INSERT INTO Table2 (MailboxName) VALUES ('Sent');
INSERT INTO Table2 (MailboxName) VALUES ('Drafts');
INSERT INTO Table2 (MailboxName) VALUES ('Trash');
INSERT INTO Table2 (MailboxName) VALUES ('Junk');
INSERT INTO Table2 (MailboxName) VALUES ('Spam');
INSERT INTO Table2 (MailboxName) VALUES ('Archive');
INSERT INTO Table2 (MailboxName) VALUES ('Outbox');
INSERT INTO Table2 (MailboxName) VALUES ('Sent Items');
INSERT INTO Table2 (MailboxName) VALUES ('Deleted Items');
INSERT INTO Table2 (MailboxName) VALUES ('Junk E-mail');
INSERT INTO Table2 (MailboxName) VALUES ('Important');

COMMIT;
