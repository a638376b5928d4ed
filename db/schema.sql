-- The database, user and table that clsEmployee reads and writes. Safe to load again.
CREATE DATABASE IF NOT EXISTS wingrid;
CREATE USER IF NOT EXISTS 'wingrid'@'localhost' IDENTIFIED BY 'wingrid';
-- DELETE is for the tests, which empty the table.
GRANT SELECT, INSERT, DELETE ON wingrid.* TO 'wingrid'@'localhost';

CREATE TABLE IF NOT EXISTS wingrid.tblAdvertInfo (
    AdvertID INT AUTO_INCREMENT PRIMARY KEY,
    AdvertTitle VARCHAR(255),
    AdvertDetial VARCHAR(1000),
    Media VARCHAR(100),
    CostCentre VARCHAR(100),
    BranchLocation VARCHAR(100),
    Response VARCHAR(1000),
    UserName VARCHAR(100),
    UpdateDate CHAR(8)
);
