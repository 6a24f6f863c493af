-- Schema and first rows of db.mdb. The build makes db.mdb from this file with sqlite3.
-- qnbase: Q18 password as "salt:hash" (PBKDF2-SHA256, see Form7.HashMiMa; default 1), Q19 serial (NULL: not registered), Q22 "0" opens the draw at start.
CREATE TABLE qnbase (Q0 INTEGER PRIMARY KEY, Q18 TEXT, Q19 TEXT, Q22 TEXT);
INSERT INTO qnbase (Q0, Q18, Q19, Q22) VALUES (1, 'qcQBj3sv+MeeBBHdPq9vOg==:xcbrHKoUjzBABVfeNf9wJMNHirVeoA69dqPfGwIv8t0=', NULL, '1');
-- jiangxiang: Q0 prize, Q4 number of prizes, Q5 weight of the draw, Q8 order.
CREATE TABLE jiangxiang (Q0 TEXT, Q4 INTEGER, Q5 INTEGER, Q8 INTEGER);
INSERT INTO jiangxiang (Q0, Q4, Q5, Q8) VALUES ('特等奖', 1, 0, 1);
INSERT INTO jiangxiang (Q0, Q4, Q5, Q8) VALUES ('一等奖', 1, 1, 2);
INSERT INTO jiangxiang (Q0, Q4, Q5, Q8) VALUES ('二等奖', 2, 2, 3);
INSERT INTO jiangxiang (Q0, Q4, Q5, Q8) VALUES ('三等奖', 3, 3, 4);
