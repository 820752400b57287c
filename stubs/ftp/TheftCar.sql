-- Stand-in for the police stolen-car list that the FTP server holds as TheftCar.sdf (a SQLite
-- file here): table LostCarMain, one row a stolen plate (Car_No).
CREATE TABLE LostCarMain ([Car_No] NVARCHAR(20), [LostDate] NVARCHAR(8));
INSERT INTO LostCarMain VALUES ('STL-0001', '20261101');
INSERT INTO LostCarMain VALUES ('STL-0002', '20261120');
INSERT INTO LostCarMain VALUES ('STL-0003', '20261202');
