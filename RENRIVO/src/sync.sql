-- Schema of the data sync server (MariaDB): accounts and the synced bookmarks, history and notes.
-- Load with: mysql < RENRIVO/src/sync.sql (as root; re-runnable).
CREATE DATABASE IF NOT EXISTS weblinksync CHARACTER SET utf8mb4 COLLATE utf8mb4_bin;
USE weblinksync;
CREATE TABLE IF NOT EXISTS account (email VARCHAR(254) NOT NULL PRIMARY KEY, passhash VARCHAR(64) NOT NULL) ENGINE=InnoDB;
CREATE TABLE IF NOT EXISTS bookmarks (account VARCHAR(254) NOT NULL, item TEXT NOT NULL, UNIQUE (account, item), FOREIGN KEY (account) REFERENCES account (email)) ENGINE=InnoDB;
CREATE TABLE IF NOT EXISTS history (account VARCHAR(254) NOT NULL, item TEXT NOT NULL, UNIQUE (account, item), FOREIGN KEY (account) REFERENCES account (email)) ENGINE=InnoDB;
CREATE TABLE IF NOT EXISTS notes (account VARCHAR(254) NOT NULL, item TEXT NOT NULL, UNIQUE (account, item), FOREIGN KEY (account) REFERENCES account (email)) ENGINE=InnoDB;
CREATE USER IF NOT EXISTS 'weblink'@'localhost' IDENTIFIED BY 'weblink';
GRANT SELECT, INSERT ON weblinksync.* TO 'weblink'@'localhost';
