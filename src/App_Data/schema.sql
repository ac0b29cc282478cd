-- The application's tables, where missing (PostgreSQL stands in for SQL Server).
CREATE TABLE IF NOT EXISTS PasswordResetScripts (
    PrivilegedAccountID SERIAL PRIMARY KEY,
    ScriptName VARCHAR(100) NOT NULL,
    Description VARCHAR(300) NOT NULL,
    ScriptContents TEXT
);
