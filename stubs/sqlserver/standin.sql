-- A stand-in for SQL Server's system catalogue and built-ins, on PostgreSQL: loaded once by stubs/sqlserver/start.
CREATE EXTENSION IF NOT EXISTS citext;
CREATE SCHEMA IF NOT EXISTS standin;

-- SQL Server databases, their schemas, tables/views and columns as the DDL declared them.
CREATE TABLE IF NOT EXISTS standin.databases (name citext PRIMARY KEY);
CREATE TABLE IF NOT EXISTS standin.schemas (
    schema_id serial PRIMARY KEY, db citext NOT NULL, name citext NOT NULL, UNIQUE (db, name));
CREATE TABLE IF NOT EXISTS standin.objects (
    object_id serial PRIMARY KEY, db citext NOT NULL, schema_name citext NOT NULL, name citext NOT NULL,
    type text NOT NULL, UNIQUE (db, schema_name, name));
CREATE TABLE IF NOT EXISTS standin.columns (
    object_id int NOT NULL REFERENCES standin.objects ON DELETE CASCADE, column_id int NOT NULL,
    name citext NOT NULL, type text NOT NULL, max_length int, precision int, scale int,
    is_nullable boolean NOT NULL, is_identity boolean NOT NULL, PRIMARY KEY (object_id, column_id));
-- Stored procedures (objects of type 'P'): the CREATE PROCEDURE text, run by server.py on EXEC.
CREATE TABLE IF NOT EXISTS standin.procedures (
    object_id int PRIMARY KEY REFERENCES standin.objects ON DELETE CASCADE, definition text NOT NULL);
CREATE TABLE IF NOT EXISTS standin.extended_properties (
    db citext NOT NULL, schema_name citext NOT NULL, table_name citext NOT NULL, column_name citext,
    name citext NOT NULL, value text);

-- sys.* and INFORMATION_SCHEMA views, per database.
CREATE OR REPLACE FUNCTION standin.sys_tables(d text) RETURNS TABLE (name citext, object_id int, schema_id int, type citext, type_desc citext)
LANGUAGE sql STABLE AS $$
  SELECT o.name, o.object_id, s.schema_id, 'U'::citext, 'USER_TABLE'::citext FROM standin.objects o
  JOIN standin.schemas s ON s.db = o.db AND s.name = o.schema_name WHERE o.db = d::citext AND o.type = 'U' $$;
CREATE OR REPLACE FUNCTION standin.sys_views(d text) RETURNS TABLE (name citext, object_id int, schema_id int, type citext, type_desc citext)
LANGUAGE sql STABLE AS $$
  SELECT o.name, o.object_id, s.schema_id, 'V'::citext, 'VIEW'::citext FROM standin.objects o
  JOIN standin.schemas s ON s.db = o.db AND s.name = o.schema_name WHERE o.db = d::citext AND o.type = 'V' $$;
CREATE OR REPLACE FUNCTION standin.sys_objects(d text) RETURNS TABLE (name citext, object_id int, schema_id int, type citext)
LANGUAGE sql STABLE AS $$
  SELECT o.name, o.object_id, s.schema_id, o.type::citext FROM standin.objects o
  JOIN standin.schemas s ON s.db = o.db AND s.name = o.schema_name WHERE o.db = d::citext $$;
CREATE OR REPLACE FUNCTION standin.sys_schemas(d text) RETURNS TABLE (name citext, schema_id int)
LANGUAGE sql STABLE AS $$ SELECT s.name, s.schema_id FROM standin.schemas s WHERE s.db = d::citext $$;
CREATE OR REPLACE FUNCTION standin.sys_columns(d text) RETURNS TABLE (object_id int, name citext, column_id int,
    max_length smallint, "precision" smallint, scale smallint, is_nullable boolean, is_identity boolean)
LANGUAGE sql STABLE AS $$
  SELECT c.object_id, c.name, c.column_id, c.max_length::smallint, c.precision::smallint, c.scale::smallint,
         c.is_nullable, c.is_identity
  FROM standin.columns c JOIN standin.objects o ON o.object_id = c.object_id WHERE o.db = d::citext $$;
CREATE OR REPLACE FUNCTION standin.information_schema_columns(d text) RETURNS TABLE (table_catalog citext,
    table_schema citext, table_name citext, column_name citext, ordinal_position int, is_nullable citext,
    data_type citext, character_maximum_length int, numeric_precision smallint, numeric_scale int)
LANGUAGE sql STABLE AS $$
  SELECT o.db, o.schema_name, o.name, c.name, c.column_id, CASE WHEN c.is_nullable THEN 'YES' ELSE 'NO' END::citext,
         c.type::citext, c.max_length, c.precision::smallint, c.scale
  FROM standin.columns c JOIN standin.objects o ON o.object_id = c.object_id WHERE o.db = d::citext $$;
CREATE OR REPLACE FUNCTION standin.information_schema_tables(d text) RETURNS TABLE (table_catalog citext,
    table_schema citext, table_name citext, table_type citext)
LANGUAGE sql STABLE AS $$
  SELECT o.db, o.schema_name, o.name, CASE WHEN o.type = 'V' THEN 'VIEW' ELSE 'BASE TABLE' END::citext
  FROM standin.objects o WHERE o.db = d::citext AND o.type IN ('U', 'V') $$;

-- OBJECT_ID(N'[schema].[name]'), SCHEMA_NAME(id), SCHEMA_ID(N'name').
CREATE OR REPLACE FUNCTION standin.object_id(d text, n text) RETURNS int LANGUAGE sql STABLE AS $$
  WITH p AS (SELECT string_to_array(replace(replace(n, '[', ''), ']', ''), '.')::citext[] AS a)
  SELECT o.object_id FROM standin.objects o, p
  WHERE o.name = p.a[array_length(p.a, 1)]
    AND o.schema_name = COALESCE(NULLIF(p.a[array_length(p.a, 1) - 1], ''), 'dbo'::citext)
    AND o.db = COALESCE(p.a[array_length(p.a, 1) - 2], d::citext) $$;
CREATE OR REPLACE FUNCTION standin.schema_name(i int) RETURNS citext LANGUAGE sql STABLE AS $$
  SELECT name FROM standin.schemas WHERE schema_id = i $$;
CREATE OR REPLACE FUNCTION standin.schema_id(d text, n text) RETURNS int LANGUAGE sql STABLE AS $$
  SELECT schema_id FROM standin.schemas WHERE db = d::citext AND name = n::citext $$;

-- sp_addextendedproperty / sp_dropextendedproperty: a description (MS_Description) of a table or a column.
CREATE OR REPLACE FUNCTION standin.sp_addextendedproperty(d text, name text, value text,
    level0type text DEFAULT NULL, level0name text DEFAULT NULL, level1type text DEFAULT NULL,
    level1name text DEFAULT NULL, level2type text DEFAULT NULL, level2name text DEFAULT NULL) RETURNS void
LANGUAGE plpgsql AS $$
BEGIN
  IF EXISTS (SELECT 1 FROM standin.extended_properties p WHERE p.db = d::citext AND p.schema_name = level0name::citext
             AND p.table_name = level1name::citext AND p.column_name IS NOT DISTINCT FROM level2name::citext AND p.name = $2::citext) THEN
    RAISE EXCEPTION USING ERRCODE = 'SQ233', MESSAGE = format('Property cannot be added. Property ''%s'' already exists for ''%s''.',
      $2, concat_ws('.', level0name, level1name, level2name));
  END IF;
  INSERT INTO standin.extended_properties (db, schema_name, table_name, column_name, name, value)
  VALUES (d, level0name, level1name, level2name, $2, $3);
END $$;
CREATE OR REPLACE FUNCTION standin.sp_dropextendedproperty(d text, name text,
    level0type text DEFAULT NULL, level0name text DEFAULT NULL, level1type text DEFAULT NULL,
    level1name text DEFAULT NULL, level2type text DEFAULT NULL, level2name text DEFAULT NULL) RETURNS void
LANGUAGE plpgsql AS $$
BEGIN
  DELETE FROM standin.extended_properties p WHERE p.db = d::citext AND p.schema_name = level0name::citext
    AND p.table_name = level1name::citext AND p.column_name IS NOT DISTINCT FROM level2name::citext AND p.name = $2::citext;
  IF NOT FOUND THEN
    RAISE EXCEPTION USING ERRCODE = 'SQ217', MESSAGE = format('Property cannot be updated or deleted. Property ''%s'' does not exist for ''%s''.',
      $2, concat_ws('.', level0name, level1name, level2name));
  END IF;
END $$;

-- string + string; SUM(int) stays int as in T-SQL.
DO $$ BEGIN
  IF NOT EXISTS (SELECT 1 FROM pg_operator WHERE oprname = '+' AND oprleft = 'text'::regtype AND oprright = 'text'::regtype) THEN
    CREATE OPERATOR + (LEFTARG = text, RIGHTARG = text, FUNCTION = textcat);
  END IF;
  IF NOT EXISTS (SELECT 1 FROM pg_operator WHERE oprname = '+' AND oprleft = 'citext'::regtype AND oprright = 'citext'::regtype) THEN
    CREATE FUNCTION standin.citextcat(citext, citext) RETURNS citext LANGUAGE sql IMMUTABLE AS 'SELECT ($1::text || $2::text)::citext';
    CREATE OPERATOR + (LEFTARG = citext, RIGHTARG = citext, FUNCTION = standin.citextcat);
  END IF;
  IF NOT EXISTS (SELECT 1 FROM pg_proc WHERE proname = 'tsum') THEN
    CREATE AGGREGATE standin.tsum(int4) (SFUNC = int4pl, STYPE = int4);
    CREATE AGGREGATE standin.tsum(int8) (SFUNC = int8pl, STYPE = int8);
    CREATE AGGREGATE standin.tsum(numeric) (SFUNC = numeric_add, STYPE = numeric);
    CREATE AGGREGATE standin.tsum(float8) (SFUNC = float8pl, STYPE = float8);
    CREATE AGGREGATE standin.tsum(float4) (SFUNC = float4pl, STYPE = float4);
    CREATE FUNCTION standin.sum_i2(s int4, v int2) RETURNS int4 LANGUAGE sql IMMUTABLE
      AS 'SELECT CASE WHEN v IS NULL THEN s ELSE COALESCE(s, 0) + v END';
    CREATE AGGREGATE standin.tsum(int2) (SFUNC = standin.sum_i2, STYPE = int4);
  END IF;
END $$;

-- master, where a login without a database lands.
INSERT INTO standin.databases VALUES ('master') ON CONFLICT DO NOTHING;
INSERT INTO standin.schemas (db, name) VALUES ('master', 'dbo') ON CONFLICT DO NOTHING;
CREATE SCHEMA IF NOT EXISTS "master.dbo";

-- The linked server's database (standin.conf linked_servers): Engineering.dbo.NezaratGozaresh, the
-- supervision reports MemberCoreFormLayer looks up by case file (IdParvande), discipline (kind) and
-- stage (Marhale), with the controller's date (DateControler) once checked.
INSERT INTO standin.databases VALUES ('Engineering') ON CONFLICT DO NOTHING;
INSERT INTO standin.schemas (db, name) VALUES ('Engineering', 'dbo') ON CONFLICT DO NOTHING;
CREATE SCHEMA IF NOT EXISTS "engineering.dbo";
CREATE TABLE IF NOT EXISTS "engineering.dbo"."nezaratgozaresh" ("id" serial PRIMARY KEY,
    "idparvande" integer NOT NULL, "kind" integer NOT NULL, "marhale" integer NOT NULL, "datecontroler" citext);
INSERT INTO standin.objects (db, schema_name, name, type) VALUES ('Engineering', 'dbo', 'NezaratGozaresh', 'U')
  ON CONFLICT DO NOTHING;
INSERT INTO standin.columns SELECT o.object_id, c.* FROM standin.objects o, (VALUES
    (1, 'ID', 'int', NULL::int, NULL::int, NULL::int, false, true), (2, 'IdParvande', 'int', NULL, NULL, NULL, false, false),
    (3, 'kind', 'int', NULL, NULL, NULL, false, false), (4, 'Marhale', 'int', NULL, NULL, NULL, false, false),
    (5, 'DateControler', 'nvarchar', 10, NULL, NULL, true, false)) AS c
  WHERE o.db = 'Engineering' AND o.name = 'NezaratGozaresh' ON CONFLICT DO NOTHING;

-- T-SQL converts a string to the number it is compared with or added to (EntityCode = 3,
-- ISNULL(MAX(EntityCode), 0) + 1 on an nvarchar column): operators for citext against numbers.
DO $$
DECLARE t text; op text; fn text; ops text[] := ARRAY['=', '<>', '<', '>', '<=', '>=', '+', '-'];
        names text[] := ARRAY['eq', 'ne', 'lt', 'gt', 'le', 'ge', 'pl', 'mi']; i int;
BEGIN
  FOREACH t IN ARRAY ARRAY['integer', 'bigint', 'smallint', 'numeric', 'double precision'] LOOP
    FOR i IN 1 .. 8 LOOP
      op := ops[i];
      fn := 'standin.s' || names[i] || '_' || replace(t, ' ', '_');
      IF to_regprocedure(fn || '(citext,' || t || ')') IS NULL THEN
        EXECUTE format('CREATE FUNCTION %s(a citext, b %s) RETURNS %s LANGUAGE sql IMMUTABLE AS %L',
          fn, t, CASE WHEN i > 6 THEN t ELSE 'boolean' END,
          format('SELECT CAST(CAST(a AS text) AS %s) %s b', t, op));
        EXECUTE format('CREATE OPERATOR %s (LEFTARG = citext, RIGHTARG = %s, FUNCTION = %s)', op, t, fn);
        EXECUTE format('CREATE FUNCTION %s(a %s, b citext) RETURNS %s LANGUAGE sql IMMUTABLE AS %L',
          fn, t, CASE WHEN i > 6 THEN t ELSE 'boolean' END,
          format('SELECT a %s CAST(CAST(b AS text) AS %s)', op, t));
        EXECUTE format('CREATE OPERATOR %s (LEFTARG = %s, RIGHTARG = citext, FUNCTION = %s)', op, t, fn);
      END IF;
    END LOOP;
  END LOOP;
END $$;

-- ISNULL(a, b): b in the type of a.
CREATE OR REPLACE FUNCTION standin.isnull(a anycompatible, b anycompatible) RETURNS anycompatible
  LANGUAGE sql IMMUTABLE AS 'SELECT COALESCE(a, b)';
CREATE OR REPLACE FUNCTION standin.isnull(a citext, b numeric) RETURNS citext
  LANGUAGE sql IMMUTABLE AS 'SELECT COALESCE(a, CAST(CAST(b AS text) AS citext))';
CREATE OR REPLACE FUNCTION standin.isnull(a citext, b citext) RETURNS citext
  LANGUAGE sql IMMUTABLE AS 'SELECT COALESCE(a, b)';

-- AVG keeps the type of its argument as in T-SQL (AVG of an int column is an int).
CREATE OR REPLACE FUNCTION standin.avg_int_final(s int8[]) RETURNS int4 LANGUAGE sql IMMUTABLE
  AS 'SELECT CASE WHEN s[1] = 0 THEN NULL ELSE (s[2] / s[1])::int4 END';
DO $$ BEGIN
  IF NOT EXISTS (SELECT 1 FROM pg_proc WHERE proname = 'tavg') THEN
    CREATE AGGREGATE standin.tavg(int4) (SFUNC = int4_avg_accum, STYPE = int8[], INITCOND = '{0,0}', FINALFUNC = standin.avg_int_final);
    CREATE AGGREGATE standin.tavg(int2) (SFUNC = int2_avg_accum, STYPE = int8[], INITCOND = '{0,0}', FINALFUNC = standin.avg_int_final);
    CREATE AGGREGATE standin.tavg(float8) (SFUNC = float8_accum, STYPE = float8[], INITCOND = '{0,0,0}', FINALFUNC = float8_avg);
    CREATE AGGREGATE standin.tavg(numeric) (SFUNC = numeric_avg_accum, STYPE = internal, FINALFUNC = numeric_avg);
  END IF;
END $$;
