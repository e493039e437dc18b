CREATE TABLE IF NOT EXISTS employees (ID text PRIMARY KEY, Name text);
CREATE TABLE IF NOT EXISTS workingdays (ID text, WorkingDay text);
