-- FENDAZA database: the tables, sequences and views that the Managers' SQL runs on (PostgreSQL 15).
-- Utility.ToSqlValue doubles backslashes in strings; PostgreSQL reads them back as one only with
-- standard_conforming_strings off.
DO $$
BEGIN
  EXECUTE format('ALTER DATABASE %I SET standard_conforming_strings = off', current_database());
  EXECUTE format('ALTER DATABASE %I SET escape_string_warning = off', current_database());
END
$$;
