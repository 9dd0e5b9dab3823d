-- The Northwind database of the NWind model (NWind.ssdl): its tables, its views and a small set of rows.
CREATE TABLE [dbo].[Categories] (
	[CategoryID] int IDENTITY(1,1) NOT NULL,
	[CategoryName] nvarchar(15) NOT NULL,
	[Description] ntext NULL,
	[Picture] image NULL,
	CONSTRAINT [PK_Categories] PRIMARY KEY ([CategoryID])
)
GO
CREATE TABLE [dbo].[CustomerCustomerDemo] (
	[CustomerID] nchar(5) NOT NULL,
	[CustomerTypeID] nchar(10) NOT NULL,
	CONSTRAINT [PK_CustomerCustomerDemo] PRIMARY KEY ([CustomerID], [CustomerTypeID])
)
GO
CREATE TABLE [dbo].[CustomerDemographics] (
	[CustomerTypeID] nchar(10) NOT NULL,
	[CustomerDesc] ntext NULL,
	CONSTRAINT [PK_CustomerDemographics] PRIMARY KEY ([CustomerTypeID])
)
GO
CREATE TABLE [dbo].[Customers] (
	[CustomerID] nchar(5) NOT NULL,
	[CompanyName] nvarchar(40) NOT NULL,
	[ContactName] nvarchar(30) NULL,
	[ContactTitle] nvarchar(30) NULL,
	[Address] nvarchar(60) NULL,
	[City] nvarchar(15) NULL,
	[Region] nvarchar(15) NULL,
	[PostalCode] nvarchar(10) NULL,
	[Country] nvarchar(15) NULL,
	[Phone] nvarchar(24) NULL,
	[Fax] nvarchar(24) NULL,
	CONSTRAINT [PK_Customers] PRIMARY KEY ([CustomerID])
)
GO
CREATE TABLE [dbo].[EmployeeTerritories] (
	[EmployeeID] int NOT NULL,
	[TerritoryID] nvarchar(20) NOT NULL,
	CONSTRAINT [PK_EmployeeTerritories] PRIMARY KEY ([EmployeeID], [TerritoryID])
)
GO
CREATE TABLE [dbo].[Employees] (
	[EmployeeID] int IDENTITY(1,1) NOT NULL,
	[LastName] nvarchar(20) NOT NULL,
	[FirstName] nvarchar(10) NOT NULL,
	[Title] nvarchar(30) NULL,
	[TitleOfCourtesy] nvarchar(25) NULL,
	[BirthDate] datetime NULL,
	[HireDate] datetime NULL,
	[Address] nvarchar(60) NULL,
	[City] nvarchar(15) NULL,
	[Region] nvarchar(15) NULL,
	[PostalCode] nvarchar(10) NULL,
	[Country] nvarchar(15) NULL,
	[HomePhone] nvarchar(24) NULL,
	[Extension] nvarchar(4) NULL,
	[Photo] image NULL,
	[Notes] ntext NULL,
	[ReportsTo] int NULL,
	[PhotoPath] nvarchar(255) NULL,
	CONSTRAINT [PK_Employees] PRIMARY KEY ([EmployeeID])
)
GO
CREATE TABLE [dbo].[Order Details] (
	[OrderID] int NOT NULL,
	[ProductID] int NOT NULL,
	[UnitPrice] money NOT NULL,
	[Quantity] smallint NOT NULL,
	[Discount] real NOT NULL,
	CONSTRAINT [PK_Order_Details] PRIMARY KEY ([OrderID], [ProductID])
)
GO
CREATE TABLE [dbo].[Orders] (
	[OrderID] int IDENTITY(1,1) NOT NULL,
	[CustomerID] nchar(5) NULL,
	[EmployeeID] int NULL,
	[OrderDate] datetime NULL,
	[RequiredDate] datetime NULL,
	[ShippedDate] datetime NULL,
	[ShipVia] int NULL,
	[Freight] money NULL,
	[ShipName] nvarchar(40) NULL,
	[ShipAddress] nvarchar(60) NULL,
	[ShipCity] nvarchar(15) NULL,
	[ShipRegion] nvarchar(15) NULL,
	[ShipPostalCode] nvarchar(10) NULL,
	[ShipCountry] nvarchar(15) NULL,
	CONSTRAINT [PK_Orders] PRIMARY KEY ([OrderID])
)
GO
CREATE TABLE [dbo].[Products] (
	[ProductID] int IDENTITY(1,1) NOT NULL,
	[ProductName] nvarchar(40) NOT NULL,
	[SupplierID] int NULL,
	[CategoryID] int NULL,
	[QuantityPerUnit] nvarchar(20) NULL,
	[UnitPrice] money NULL,
	[UnitsInStock] smallint NULL,
	[UnitsOnOrder] smallint NULL,
	[ReorderLevel] smallint NULL,
	[Discontinued] bit NOT NULL,
	CONSTRAINT [PK_Products] PRIMARY KEY ([ProductID])
)
GO
CREATE TABLE [dbo].[Region] (
	[RegionID] int NOT NULL,
	[RegionDescription] nchar(50) NOT NULL,
	CONSTRAINT [PK_Region] PRIMARY KEY ([RegionID])
)
GO
CREATE TABLE [dbo].[Shippers] (
	[ShipperID] int IDENTITY(1,1) NOT NULL,
	[CompanyName] nvarchar(40) NOT NULL,
	[Phone] nvarchar(24) NULL,
	CONSTRAINT [PK_Shippers] PRIMARY KEY ([ShipperID])
)
GO
CREATE TABLE [dbo].[Suppliers] (
	[SupplierID] int IDENTITY(1,1) NOT NULL,
	[CompanyName] nvarchar(40) NOT NULL,
	[ContactName] nvarchar(30) NULL,
	[ContactTitle] nvarchar(30) NULL,
	[Address] nvarchar(60) NULL,
	[City] nvarchar(15) NULL,
	[Region] nvarchar(15) NULL,
	[PostalCode] nvarchar(10) NULL,
	[Country] nvarchar(15) NULL,
	[Phone] nvarchar(24) NULL,
	[Fax] nvarchar(24) NULL,
	[HomePage] ntext NULL,
	CONSTRAINT [PK_Suppliers] PRIMARY KEY ([SupplierID])
)
GO
CREATE TABLE [dbo].[Territories] (
	[TerritoryID] nvarchar(20) NOT NULL,
	[TerritoryDescription] nchar(50) NOT NULL,
	[RegionID] int NOT NULL,
	CONSTRAINT [PK_Territories] PRIMARY KEY ([TerritoryID])
)
GO
CREATE VIEW [dbo].[Current Product List] AS
SELECT ProductID, ProductName FROM Products WHERE Discontinued = 0
GO
CREATE VIEW [dbo].[Alphabetical list of products] AS
SELECT p.ProductID, p.ProductName, p.SupplierID, p.CategoryID, p.QuantityPerUnit, p.UnitPrice, p.UnitsInStock,
	p.UnitsOnOrder, p.ReorderLevel, p.Discontinued, c.CategoryName
FROM Categories c INNER JOIN Products p ON c.CategoryID = p.CategoryID
WHERE p.Discontinued = 0
GO
CREATE VIEW [dbo].[Products by Category] AS
SELECT c.CategoryName, p.ProductName, p.QuantityPerUnit, p.UnitsInStock, p.Discontinued
FROM Categories c INNER JOIN Products p ON c.CategoryID = p.CategoryID
WHERE p.Discontinued <> 1
GO
CREATE VIEW [dbo].[Products Above Average Price] AS
SELECT ProductName, UnitPrice FROM Products WHERE UnitPrice > (SELECT AVG(UnitPrice) FROM Products)
GO
CREATE VIEW [dbo].[Customer and Suppliers by City] AS
SELECT City, CompanyName, ContactName, 'Customers' AS Relationship FROM Customers
UNION
SELECT City, CompanyName, ContactName, 'Suppliers' FROM Suppliers
GO
CREATE VIEW [dbo].[Order Details Extended] AS
SELECT od.OrderID, od.ProductID, p.ProductName, od.UnitPrice, od.Quantity, od.Discount,
	CAST(od.UnitPrice * od.Quantity * (1 - od.Discount) AS money) AS ExtendedPrice
FROM Products p INNER JOIN [Order Details] od ON p.ProductID = od.ProductID
GO
CREATE VIEW [dbo].[Order Subtotals] AS
SELECT OrderID, SUM(CAST(UnitPrice * Quantity * (1 - Discount) AS money)) AS Subtotal
FROM [Order Details] GROUP BY OrderID
GO
CREATE VIEW [dbo].[Orders Qry] AS
SELECT o.OrderID, o.CustomerID, o.EmployeeID, o.OrderDate, o.RequiredDate, o.ShippedDate, o.ShipVia, o.Freight,
	o.ShipName, o.ShipAddress, o.ShipCity, o.ShipRegion, o.ShipPostalCode, o.ShipCountry,
	c.CompanyName, c.Address, c.City, c.Region, c.PostalCode, c.Country
FROM Customers c INNER JOIN Orders o ON c.CustomerID = o.CustomerID
GO
CREATE VIEW [dbo].[Invoices] AS
SELECT o.ShipName, o.ShipAddress, o.ShipCity, o.ShipRegion, o.ShipPostalCode, o.ShipCountry, o.CustomerID,
	c.CompanyName AS CustomerName, c.Address, c.City, c.Region, c.PostalCode, c.Country,
	e.FirstName + ' ' + e.LastName AS Salesperson, o.OrderID, o.OrderDate, o.RequiredDate, o.ShippedDate,
	s.CompanyName AS ShipperName, od.ProductID, p.ProductName, od.UnitPrice, od.Quantity, od.Discount,
	CAST(od.UnitPrice * od.Quantity * (1 - od.Discount) AS money) AS ExtendedPrice, o.Freight
FROM Customers c
	INNER JOIN Orders o ON c.CustomerID = o.CustomerID
	INNER JOIN Employees e ON e.EmployeeID = o.EmployeeID
	INNER JOIN Shippers s ON s.ShipperID = o.ShipVia
	INNER JOIN [Order Details] od ON o.OrderID = od.OrderID
	INNER JOIN Products p ON p.ProductID = od.ProductID
GO
CREATE VIEW [dbo].[Product Sales for 1997] AS
SELECT c.CategoryName, p.ProductName, SUM(CAST(od.UnitPrice * od.Quantity * (1 - od.Discount) AS money)) AS ProductSales
FROM Categories c
	INNER JOIN Products p ON c.CategoryID = p.CategoryID
	INNER JOIN [Order Details] od ON p.ProductID = od.ProductID
	INNER JOIN Orders o ON o.OrderID = od.OrderID
WHERE o.ShippedDate BETWEEN '19970101' AND '19971231'
GROUP BY c.CategoryName, p.ProductName
GO
CREATE VIEW [dbo].[Category Sales for 1997] AS
SELECT CategoryName, SUM(ProductSales) AS CategorySales FROM [Product Sales for 1997] GROUP BY CategoryName
GO
CREATE VIEW [dbo].[Sales by Category] AS
SELECT c.CategoryID, c.CategoryName, p.ProductName, SUM(ode.ExtendedPrice) AS ProductSales
FROM Categories c
	INNER JOIN Products p ON c.CategoryID = p.CategoryID
	INNER JOIN [Order Details Extended] ode ON p.ProductID = ode.ProductID
	INNER JOIN Orders o ON o.OrderID = ode.OrderID
WHERE o.OrderDate BETWEEN '19970101' AND '19971231'
GROUP BY c.CategoryID, c.CategoryName, p.ProductName
GO
CREATE VIEW [dbo].[Sales Totals by Amount] AS
SELECT st.Subtotal AS SaleAmount, o.OrderID, c.CompanyName, o.ShippedDate
FROM Customers c
	INNER JOIN Orders o ON c.CustomerID = o.CustomerID
	INNER JOIN [Order Subtotals] st ON o.OrderID = st.OrderID
WHERE st.Subtotal > 2500 AND o.ShippedDate BETWEEN '19970101' AND '19971231'
GO
CREATE VIEW [dbo].[Summary of Sales by Quarter] AS
SELECT o.ShippedDate, o.OrderID, st.Subtotal
FROM Orders o INNER JOIN [Order Subtotals] st ON o.OrderID = st.OrderID
WHERE o.ShippedDate IS NOT NULL
GO
CREATE VIEW [dbo].[Summary of Sales by Year] AS
SELECT o.ShippedDate, o.OrderID, st.Subtotal
FROM Orders o INNER JOIN [Order Subtotals] st ON o.OrderID = st.OrderID
WHERE o.ShippedDate IS NOT NULL
GO
-- A small set of rows.
INSERT INTO Region (RegionID, RegionDescription) VALUES (1, 'North')
INSERT INTO Region (RegionID, RegionDescription) VALUES (2, 'South')
INSERT INTO Territories (TerritoryID, TerritoryDescription, RegionID) VALUES ('10001', 'Harbour', 1)
INSERT INTO Territories (TerritoryID, TerritoryDescription, RegionID) VALUES ('20001', 'Valley', 2)
INSERT INTO Employees (LastName, FirstName, Title, TitleOfCourtesy, BirthDate, HireDate, City, Country, ReportsTo)
	VALUES ('Marsh', 'Anna', 'Sales Manager', 'Ms.', '19700312', '19950501', 'Portside', 'Eastland', NULL)
INSERT INTO Employees (LastName, FirstName, Title, TitleOfCourtesy, BirthDate, HireDate, City, Country, ReportsTo)
	VALUES ('Reed', 'Tomas', 'Sales Representative', 'Mr.', '19820704', '19960115', 'Hillcrest', 'Eastland', 1)
INSERT INTO EmployeeTerritories (EmployeeID, TerritoryID) VALUES (1, '10001')
INSERT INTO EmployeeTerritories (EmployeeID, TerritoryID) VALUES (2, '20001')
INSERT INTO Categories (CategoryName, Description) VALUES ('Beverages', 'Teas, juices and waters')
INSERT INTO Categories (CategoryName, Description) VALUES ('Bakery', 'Breads and biscuits')
INSERT INTO Suppliers (CompanyName, ContactName, ContactTitle, City, Country, Phone)
	VALUES ('Green Leaf Traders', 'Ivo Brandt', 'Owner', 'Portside', 'Eastland', '555-0101')
INSERT INTO Suppliers (CompanyName, ContactName, ContactTitle, City, Country, Phone)
	VALUES ('Millstone Bakers', 'Rosa Lind', 'Sales Agent', 'Hillcrest', 'Eastland', '555-0102')
INSERT INTO Products (ProductName, SupplierID, CategoryID, QuantityPerUnit, UnitPrice, UnitsInStock, UnitsOnOrder, ReorderLevel, Discontinued)
	VALUES ('Mint Tea', 1, 1, '20 bags', 12.50, 40, 0, 10, 0)
INSERT INTO Products (ProductName, SupplierID, CategoryID, QuantityPerUnit, UnitPrice, UnitsInStock, UnitsOnOrder, ReorderLevel, Discontinued)
	VALUES ('Apple Juice', 1, 1, '6 bottles', 30.00, 15, 10, 5, 0)
INSERT INTO Products (ProductName, SupplierID, CategoryID, QuantityPerUnit, UnitPrice, UnitsInStock, UnitsOnOrder, ReorderLevel, Discontinued)
	VALUES ('Rye Bread', 2, 2, '1 loaf', 4.00, 0, 0, 0, 1)
INSERT INTO Shippers (CompanyName, Phone) VALUES ('Swift Freight', '555-0201')
INSERT INTO Shippers (CompanyName, Phone) VALUES ('River Post', '555-0202')
INSERT INTO Customers (CustomerID, CompanyName, ContactName, ContactTitle, Address, City, PostalCode, Country, Phone)
	VALUES ('HARBO', 'Harbour Cafe', 'Lena Fischer', 'Owner', '1 Quay Road', 'Portside', '1001', 'Eastland', '555-0301')
INSERT INTO Customers (CustomerID, CompanyName, ContactName, ContactTitle, Address, City, PostalCode, Country, Phone)
	VALUES ('HILLS', 'Hillside Market', 'Paul Kerr', 'Buyer', '8 High Street', 'Hillcrest', '2002', 'Eastland', '555-0302')
INSERT INTO Customers (CustomerID, CompanyName, ContactName, ContactTitle, Address, City, PostalCode, Country, Phone)
	VALUES ('NORTH', 'Northern Deli', 'Mia Holt', 'Manager', '3 Cross Lane', 'Frostby', '3003', 'Westmark', '555-0303')
INSERT INTO CustomerDemographics (CustomerTypeID, CustomerDesc) VALUES ('RETAIL', 'Shops and cafes')
INSERT INTO CustomerCustomerDemo (CustomerID, CustomerTypeID) VALUES ('HARBO', 'RETAIL')
INSERT INTO Orders (CustomerID, EmployeeID, OrderDate, RequiredDate, ShippedDate, ShipVia, Freight, ShipName, ShipAddress, ShipCity, ShipPostalCode, ShipCountry)
	VALUES ('HARBO', 2, '19970210', '19970310', '19970215', 1, 8.40, 'Harbour Cafe', '1 Quay Road', 'Portside', '1001', 'Eastland')
INSERT INTO Orders (CustomerID, EmployeeID, OrderDate, RequiredDate, ShippedDate, ShipVia, Freight, ShipName, ShipAddress, ShipCity, ShipPostalCode, ShipCountry)
	VALUES ('HARBO', 1, '19970605', '19970705', '19970609', 2, 120.00, 'Harbour Cafe', '1 Quay Road', 'Portside', '1001', 'Eastland')
INSERT INTO Orders (CustomerID, EmployeeID, OrderDate, RequiredDate, ShippedDate, ShipVia, Freight, ShipName, ShipAddress, ShipCity, ShipPostalCode, ShipCountry)
	VALUES ('HILLS', 2, '19980120', '19980220', NULL, 1, 15.75, 'Hillside Market', '8 High Street', 'Hillcrest', '2002', 'Eastland')
INSERT INTO [Order Details] (OrderID, ProductID, UnitPrice, Quantity, Discount) VALUES (1, 1, 12.50, 10, 0)
INSERT INTO [Order Details] (OrderID, ProductID, UnitPrice, Quantity, Discount) VALUES (1, 2, 30.00, 2, 0.1)
INSERT INTO [Order Details] (OrderID, ProductID, UnitPrice, Quantity, Discount) VALUES (2, 2, 30.00, 100, 0.05)
INSERT INTO [Order Details] (OrderID, ProductID, UnitPrice, Quantity, Discount) VALUES (3, 1, 12.50, 4, 0)
GO
