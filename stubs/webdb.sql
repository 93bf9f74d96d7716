-- Stand-in for the program's web database (version check and online registration), for
-- MariaDB on this machine. The database, user and password are the ones the program's connection
-- string names, as written. reg_key stands in for the registration server: it has no rows and the
-- program's user may only read it, so registration is always refused.
-- MariaDB 10.10+ lists collations with a NULL id, which the program's MySQL connector cannot
-- read; this server setting (lost on a restart, so run this file after each start) hides them.
SET GLOBAL old_mode = 'UTF8_IS_UTF8MB3,NO_NULL_COLLATION_IDS';

CREATE DATABASE IF NOT EXISTS `<WEB_DATABASE_NAME>`;
USE `<WEB_DATABASE_NAME>`;

CREATE TABLE IF NOT EXISTS check_version (
    ver_name  VARCHAR(50) NOT NULL PRIMARY KEY,
    ver_value VARCHAR(50) NOT NULL
);
REPLACE INTO check_version (ver_name, ver_value) VALUES ('appverWW', '2.0.0');

CREATE TABLE IF NOT EXISTS reg_key (
    system_id VARCHAR(100) NOT NULL PRIMARY KEY,
    id_valid  VARCHAR(1) NOT NULL
);

CREATE USER IF NOT EXISTS '<WEB_DATABASE_USER>'@'%' IDENTIFIED BY '<WEB_DATABASE_PASSWORD>';
CREATE USER IF NOT EXISTS '<WEB_DATABASE_USER>'@'localhost' IDENTIFIED BY '<WEB_DATABASE_PASSWORD>';
GRANT SELECT ON `<WEB_DATABASE_NAME>`.* TO '<WEB_DATABASE_USER>'@'%';
GRANT SELECT ON `<WEB_DATABASE_NAME>`.* TO '<WEB_DATABASE_USER>'@'localhost';
FLUSH PRIVILEGES;
