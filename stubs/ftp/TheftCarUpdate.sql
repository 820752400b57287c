-- Stand-in for the changes to the stolen-car list that the FTP server holds as
-- TheftCarUpdate.sdf: table LostCarUpdate, whose first column s is the status code that
-- CheckTheft reads: of a plate's rows, the one with the highest code counts, and 2, 6 or 8 there
-- means no longer stolen, any other code still stolen.
CREATE TABLE LostCarUpdate ([s] NVARCHAR(1), [Car_No] NVARCHAR(20), [UpdateDate] NVARCHAR(8));
INSERT INTO LostCarUpdate VALUES ('1', 'STL-0004', '20261210');
INSERT INTO LostCarUpdate VALUES ('2', 'STL-0002', '20261212');
