-- Tables of the database stand-in (PostgreSQL in place of the Oracle database), read by the
-- stand-ins in stubs/. Run by stubs/db.sh; creates what is missing and keeps what is there.
CREATE TABLE IF NOT EXISTS tenpo  (kaisya integer, cd integer, nm text, PRIMARY KEY (kaisya, cd));
CREATE TABLE IF NOT EXISTS tanto  (kaisya integer, cd bigint,  nm text, PRIMARY KEY (kaisya, cd));
CREATE TABLE IF NOT EXISTS sname  (kaisya integer, main integer, sub bigint, nm text, nm2 text,
                                   value1 numeric, value2 numeric, PRIMARY KEY (kaisya, main, sub));
CREATE TABLE IF NOT EXISTS systm  (kaisya integer PRIMARY KEY, hajime integer, sime integer);
CREATE TABLE IF NOT EXISTS ryokou (kaisya integer, cd bigint,  nm text, siten text, tel text, PRIMARY KEY (kaisya, cd));
CREATE TABLE IF NOT EXISTS tehai  (kaisya integer, cd bigint,  nm text, siten text, tel text, PRIMARY KEY (kaisya, cd));
CREATE TABLE IF NOT EXISTS annai  (kaisya integer, cd integer, nm text, siten text, tel text, PRIMARY KEY (kaisya, cd));
CREATE TABLE IF NOT EXISTS tenjyo (kaisya integer, cd bigint,  nm text, PRIMARY KEY (kaisya, cd));
CREATE TABLE IF NOT EXISTS ryouri (kaisya integer, cd integer, nm text, PRIMARY KEY (kaisya, cd));
CREATE TABLE IF NOT EXISTS hotel  (kaisya integer, cd integer, nm text, PRIMARY KEY (kaisya, cd));
CREATE TABLE IF NOT EXISTS bus    (kaisya integer, cd integer, nm text, PRIMARY KEY (kaisya, cd));
CREATE TABLE IF NOT EXISTS msg    (no1 integer, no2 integer, msg1 text, PRIMARY KEY (no1, no2));
