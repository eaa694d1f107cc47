-- The SQLite stand-in for the SQL Server database the form was written for.
CREATE TABLE Customers (
    cust_pk INTEGER PRIMARY KEY,
    cust_City TEXT,
    cust_Version INTEGER NOT NULL DEFAULT 0
);

INSERT INTO Customers (cust_City) VALUES
    ('Amsterdam'), ('Berlin'), ('Boston'), ('Chicago'), ('Dallas'), ('Denver'),
    ('Houston'), ('Lisbon'), ('London'), ('Madrid'), ('Paris'), ('Seattle');
