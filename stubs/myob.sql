-- Stand-in for the MYOB database that the host program fills: the custom lists only.
CREATE DATABASE IF NOT EXISTS MYOB;
CREATE TABLE IF NOT EXISTS MYOB.CustomLists (
    CustomListID INT NOT NULL PRIMARY KEY,
    CustomListText VARCHAR(255) NOT NULL,
    CustomListNumber INT NOT NULL
);
INSERT IGNORE INTO MYOB.CustomLists (CustomListID, CustomListText, CustomListNumber) VALUES
    (1, 'Wholesale', 1), (2, 'Retail', 1), (3, 'Trade', 1),
    (4, 'North', 2), (5, 'South', 2);
-- The local user of the example host and the tests.
CREATE USER IF NOT EXISTS 'myob'@'localhost' IDENTIFIED BY 'myob';
GRANT ALL PRIVILEGES ON MYOB.* TO 'myob'@'localhost';
