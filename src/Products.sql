-- Table Products of database test, as testDataSet holds it.
CREATE TABLE Products (
    ProductID integer PRIMARY KEY,
    ProductName varchar(255),
    ProductCount integer
);
