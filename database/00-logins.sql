-- DALNOREL logins. Run in database DALNOREL. The administrator logs in as dbo (database owner, so USER_NAME() = 'dbo');
-- lock is the login of frmCongno.CheckLockBooking (it updates FreightSale), named with its password in src/App.config.
CREATE LOGIN [dbo] WITH PASSWORD = N'dalnorel', CHECK_POLICY = OFF
GO
ALTER AUTHORIZATION ON DATABASE::[DALNOREL] TO [dbo]
GO
CREATE LOGIN [lock] WITH PASSWORD = N'YOUR_DB_PASSWORD', CHECK_POLICY = OFF
GO
CREATE USER [lock] FOR LOGIN [lock]
GO
ALTER ROLE db_datareader ADD MEMBER [lock]
GO
ALTER ROLE db_datawriter ADD MEMBER [lock]
GO
