-- Schema of the stand-in web service's SQLite file (see Program.vb). Rows are data a tester puts in.
-- DOWNLM: the licence table. No row grants anything: the licence verdicts always refuse.
CREATE TABLE DOWNLM (licno varchar(50) PRIMARY KEY, allowapp int, allowadminapp int, ecom int, TOTALORDERAPP int);
