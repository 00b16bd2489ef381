-- Table ipdata of the data file IPData3.accdb, in the SQLite form that the stand-in OleDb.vb reads.
-- ipb and ipe are the first and last address of a range as numbers: a.b.c.d is
-- a*16777216 + b*65536 + c*256 + d. The rows are samples, not real allocation data.
CREATE TABLE ipdata (ipb INTEGER, ipe INTEGER, cc2 TEXT, cc3 TEXT, cname TEXT);
INSERT INTO ipdata VALUES (16777216, 16777471, 'AU', 'AUS', 'AUSTRALIA');     -- 1.0.0.0 to 1.0.0.255
INSERT INTO ipdata VALUES (50331648, 67108863, 'US', 'USA', 'UNITED STATES'); -- 3.0.0.0 to 3.255.255.255
INSERT INTO ipdata VALUES (83886080, 83951615, 'DE', 'DEU', 'GERMANY');       -- 5.0.0.0 to 5.0.255.255
INSERT INTO ipdata VALUES (687865856, 688127999, 'ZA', 'ZAF', 'SOUTH AFRICA'); -- 41.0.0.0 to 41.3.255.255
