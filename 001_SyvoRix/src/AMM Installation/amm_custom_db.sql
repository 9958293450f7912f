-- Custom database of SyvoRix (amm_custom_db.mdb): the list of user databases, empty.
-- Build: sqlite3 amm_custom_db.mdb < amm_custom_db.sql

CREATE TABLE cust_db_names (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    DB_Name TEXT,
    Icon_Path TEXT
);
