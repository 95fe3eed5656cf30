-- GarmeNex schema: run in the GarmeNex database.
CREATE TABLE Company (
    CompanyId INT IDENTITY(1,1) NOT NULL CONSTRAINT PK_Company PRIMARY KEY,
    CompanyName NVARCHAR(100) NOT NULL
);

CREATE TABLE TenantName (
    TenantNameId INT IDENTITY(1,1) NOT NULL CONSTRAINT PK_TenantName PRIMARY KEY,
    TenantName NVARCHAR(100) NOT NULL
);

CREATE TABLE Tenant (
    TenantId INT IDENTITY(1,1) NOT NULL CONSTRAINT PK_Tenant PRIMARY KEY,
    CompanyId INT NOT NULL CONSTRAINT FK_Tenant_Company REFERENCES Company (CompanyId),
    TenantNameId INT NOT NULL CONSTRAINT FK_Tenant_TenantName REFERENCES TenantName (TenantNameId)
);

CREATE TABLE TenantMailingAddress (
    TenantMailingAddressId INT IDENTITY(1,1) NOT NULL CONSTRAINT PK_TenantMailingAddress PRIMARY KEY,
    TenantId INT NOT NULL CONSTRAINT FK_TenantMailingAddress_Tenant REFERENCES Tenant (TenantId),
    Address NVARCHAR(200) NULL,
    City NVARCHAR(100) NULL,
    State NVARCHAR(50) NULL,
    ZipCode NVARCHAR(20) NULL
);

CREATE TABLE TenantContactInfo (
    TenantContactInfoId INT IDENTITY(1,1) NOT NULL CONSTRAINT PK_TenantContactInfo PRIMARY KEY,
    TenantId INT NOT NULL CONSTRAINT FK_TenantContactInfo_Tenant REFERENCES Tenant (TenantId),
    ContactName NVARCHAR(100) NULL,
    PhoneNumber NVARCHAR(30) NULL,
    Email NVARCHAR(100) NULL
);
