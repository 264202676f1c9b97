CREATE TABLE IF NOT EXISTS PasswordLists (
    PasswordListID serial PRIMARY KEY,
    PasswordList text NOT NULL,
    Guide text NOT NULL DEFAULT ''
);
