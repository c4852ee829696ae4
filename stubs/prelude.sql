-- Applied by the SQL Anywhere stand-in (AsaClient.vb) to each database it opens: what PostgreSQL can be taught of the
-- SQL Anywhere / T-SQL dialect the program's own SQL uses. Safe to run again.
CREATE SCHEMA IF NOT EXISTS dba;
CREATE SCHEMA IF NOT EXISTS dbo;
DO $$ BEGIN
  EXECUTE format('ALTER DATABASE %I SET search_path = dba, public, dbo', current_database());
  IF NOT EXISTS (SELECT 1 FROM pg_type t JOIN pg_namespace n ON n.oid = t.typnamespace WHERE n.nspname = 'dba' AND t.typname = 'datetime') THEN
    CREATE DOMAIN dba.datetime AS timestamp;
  END IF;
  IF NOT EXISTS (SELECT 1 FROM pg_type t JOIN pg_namespace n ON n.oid = t.typnamespace WHERE n.nspname = 'dba' AND t.typname = 'nvarchar') THEN
    CREATE DOMAIN dba.nvarchar AS varchar;
  END IF;
END $$;
CREATE OR REPLACE FUNCTION dba.getdate() RETURNS timestamp AS 'SELECT localtimestamp' LANGUAGE sql STABLE;
CREATE OR REPLACE FUNCTION dba.today() RETURNS date AS 'SELECT current_date' LANGUAGE sql STABLE;
CREATE OR REPLACE FUNCTION dba.year(timestamp) RETURNS integer AS 'SELECT extract(year FROM $1)::integer' LANGUAGE sql IMMUTABLE;
CREATE OR REPLACE FUNCTION dba.month(timestamp) RETURNS integer AS 'SELECT extract(month FROM $1)::integer' LANGUAGE sql IMMUTABLE;
CREATE OR REPLACE FUNCTION dba.day(timestamp) RETURNS integer AS 'SELECT extract(day FROM $1)::integer' LANGUAGE sql IMMUTABLE;
CREATE OR REPLACE FUNCTION dba.isnull(anyelement, anyelement) RETURNS anyelement AS 'SELECT coalesce($1, $2)' LANGUAGE sql IMMUTABLE;
-- string + string, and a string + a number, concatenate as in SQL Anywhere
CREATE OR REPLACE FUNCTION dba.asa_concat(text, text) RETURNS text AS 'SELECT $1 || $2' LANGUAGE sql IMMUTABLE;
CREATE OR REPLACE FUNCTION dba.asa_concat(text, numeric) RETURNS text AS 'SELECT $1 || $2' LANGUAGE sql IMMUTABLE;
CREATE OR REPLACE FUNCTION dba.asa_concat(numeric, text) RETURNS text AS 'SELECT $1 || $2' LANGUAGE sql IMMUTABLE;
DO $$ BEGIN
  IF NOT EXISTS (SELECT 1 FROM pg_operator o JOIN pg_namespace n ON n.oid = o.oprnamespace WHERE n.nspname = 'dba' AND o.oprname = '+') THEN
    CREATE OPERATOR dba.+ (LEFTARG = text, RIGHTARG = text, FUNCTION = dba.asa_concat);
    CREATE OPERATOR dba.+ (LEFTARG = text, RIGHTARG = numeric, FUNCTION = dba.asa_concat);
    CREATE OPERATOR dba.+ (LEFTARG = numeric, RIGHTARG = text, FUNCTION = dba.asa_concat);
  END IF;
END $$;
-- bit columns are boolean (so DataTable values are Boolean as SQL Anywhere gives them); the code compares and sets them with 0 and 1
CREATE OR REPLACE FUNCTION dba.asa_booleq(boolean, integer) RETURNS boolean AS 'SELECT $1 = ($2 <> 0)' LANGUAGE sql IMMUTABLE;
CREATE OR REPLACE FUNCTION dba.asa_boolne(boolean, integer) RETURNS boolean AS 'SELECT $1 <> ($2 <> 0)' LANGUAGE sql IMMUTABLE;
CREATE OR REPLACE FUNCTION dba.asa_inteqbool(integer, boolean) RETURNS boolean AS 'SELECT ($1 <> 0) = $2' LANGUAGE sql IMMUTABLE;
DO $$ BEGIN
  IF NOT EXISTS (SELECT 1 FROM pg_operator o JOIN pg_namespace n ON n.oid = o.oprnamespace WHERE n.nspname = 'dba' AND o.oprname = '=') THEN
    CREATE OPERATOR dba.= (LEFTARG = boolean, RIGHTARG = integer, FUNCTION = dba.asa_booleq);
    CREATE OPERATOR dba.<> (LEFTARG = boolean, RIGHTARG = integer, FUNCTION = dba.asa_boolne);
    CREATE OPERATOR dba.= (LEFTARG = integer, RIGHTARG = boolean, FUNCTION = dba.asa_inteqbool);
  END IF;
END $$;
UPDATE pg_cast SET castcontext = 'a' WHERE castsource = 'integer'::regtype AND casttarget = 'boolean'::regtype AND castcontext <> 'a';
-- a string compared with a number is compared as a number; declared on text, not varchar, so that varchar = 'text' keeps text's own =
CREATE OR REPLACE FUNCTION dba.asa_texteqint(text, integer) RETURNS boolean AS 'SELECT $1::numeric = $2' LANGUAGE sql IMMUTABLE;
DO $$ BEGIN
  IF NOT EXISTS (SELECT 1 FROM pg_operator o JOIN pg_namespace n ON n.oid = o.oprnamespace WHERE n.nspname = 'dba' AND o.oprname = '=' AND o.oprleft = 'text'::regtype) THEN
    CREATE OPERATOR dba.= (LEFTARG = text, RIGHTARG = integer, FUNCTION = dba.asa_texteqint);
  END IF;
END $$;
