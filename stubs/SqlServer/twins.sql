-- Stands in for SQL Server: the T-SQL twins that PostgreSQL can hold (functions, operators, views).
-- Run by a superuser in the program's database; it can be run again at any time.
\set ON_ERROR_STOP on
SET client_min_messages = warning;

CREATE EXTENSION IF NOT EXISTS citext SCHEMA public;   -- the string columns: compared without case, as SQL Server does
CREATE SCHEMA IF NOT EXISTS dbo;
GRANT USAGE, CREATE ON SCHEMA dbo TO PUBLIC;

-- Names as the T-SQL DDL wrote them (PostgreSQL folds them to lower case); the provider fills it.
CREATE TABLE IF NOT EXISTS dbo.tsql_names (lname text PRIMARY KEY, name text NOT NULL);
GRANT ALL ON dbo.tsql_names TO PUBLIC;

-- bit is boolean: 1/0 are stored into it and it compares with 1/0, as in T-SQL.
UPDATE pg_cast SET castcontext = 'a'
 WHERE castsource = 'integer'::regtype AND casttarget = 'boolean'::regtype AND castcontext = 'e';
CREATE OR REPLACE FUNCTION dbo.tsql_booleq(boolean, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1 = ($2 <> 0)';
CREATE OR REPLACE FUNCTION dbo.tsql_booleq(integer, boolean) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT ($1 <> 0) = $2';
CREATE OR REPLACE FUNCTION dbo.tsql_boolne(boolean, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1 <> ($2 <> 0)';
CREATE OR REPLACE FUNCTION dbo.tsql_boolne(integer, boolean) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT ($1 <> 0) <> $2';

-- ISNULL: the second value takes the first's type, as in T-SQL (a bit with 0 or 1 too).
CREATE OR REPLACE FUNCTION dbo.tsql_isnull(anycompatible, anycompatible) RETURNS anycompatible LANGUAGE sql IMMUTABLE AS 'SELECT COALESCE($1, $2)';
CREATE OR REPLACE FUNCTION dbo.tsql_isnull(boolean, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT COALESCE($1, $2 <> 0)';
CREATE OR REPLACE FUNCTION dbo.tsql_isnull(text, text) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT COALESCE($1, $2)';

-- '+' joins strings; a date plus a number adds days.
CREATE OR REPLACE FUNCTION dbo.tsql_concat(text, text) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT $1 || $2';
CREATE OR REPLACE FUNCTION dbo.tsql_adddays(timestamp, integer) RETURNS timestamp LANGUAGE sql IMMUTABLE AS 'SELECT $1 + make_interval(days => $2)';
CREATE OR REPLACE FUNCTION dbo.tsql_subdays(timestamp, integer) RETURNS timestamp LANGUAGE sql IMMUTABLE AS 'SELECT $1 - make_interval(days => $2)';

-- A string compared with a number is read as a number, as T-SQL converts it.
CREATE OR REPLACE FUNCTION dbo.tsql_num(text) RETURNS numeric LANGUAGE sql IMMUTABLE AS 'SELECT trim($1)::numeric';

DO $do$
DECLARE op text; f text; t text;
BEGIN
  FOR op, f IN VALUES ('=', 'eq'), ('<>', 'ne'), ('<', 'lt'), ('>', 'gt'), ('<=', 'le'), ('>=', 'ge') LOOP
    FOREACH t IN ARRAY ARRAY['integer', 'numeric'] LOOP
      EXECUTE format('CREATE OR REPLACE FUNCTION dbo.tsql_%s(text, %s) RETURNS boolean LANGUAGE sql IMMUTABLE AS %L', f, t, 'SELECT dbo.tsql_num($1) ' || op || ' $2');
      EXECUTE format('CREATE OR REPLACE FUNCTION dbo.tsql_%s(%s, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS %L', f, t, 'SELECT $1 ' || op || ' dbo.tsql_num($2)');
      EXECUTE format('DROP OPERATOR IF EXISTS dbo.%s (text, %s)', op, t);
      EXECUTE format('CREATE OPERATOR dbo.%s (LEFTARG = text, RIGHTARG = %s, FUNCTION = dbo.tsql_%s)', op, t, f);
      EXECUTE format('DROP OPERATOR IF EXISTS dbo.%s (%s, text)', op, t);
      EXECUTE format('CREATE OPERATOR dbo.%s (LEFTARG = %s, RIGHTARG = text, FUNCTION = dbo.tsql_%s)', op, t, f);
    END LOOP;
  END LOOP;
  DROP OPERATOR IF EXISTS dbo.= (boolean, integer);
  CREATE OPERATOR dbo.= (LEFTARG = boolean, RIGHTARG = integer, FUNCTION = dbo.tsql_booleq);
  DROP OPERATOR IF EXISTS dbo.= (integer, boolean);
  CREATE OPERATOR dbo.= (LEFTARG = integer, RIGHTARG = boolean, FUNCTION = dbo.tsql_booleq);
  DROP OPERATOR IF EXISTS dbo.<> (boolean, integer);
  CREATE OPERATOR dbo.<> (LEFTARG = boolean, RIGHTARG = integer, FUNCTION = dbo.tsql_boolne);
  DROP OPERATOR IF EXISTS dbo.<> (integer, boolean);
  CREATE OPERATOR dbo.<> (LEFTARG = integer, RIGHTARG = boolean, FUNCTION = dbo.tsql_boolne);
  DROP OPERATOR IF EXISTS dbo.+ (text, text);
  CREATE OPERATOR dbo.+ (LEFTARG = text, RIGHTARG = text, FUNCTION = dbo.tsql_concat);
  DROP OPERATOR IF EXISTS dbo.+ (timestamp, integer);
  CREATE OPERATOR dbo.+ (LEFTARG = timestamp, RIGHTARG = integer, FUNCTION = dbo.tsql_adddays);
  DROP OPERATOR IF EXISTS dbo.- (timestamp, integer);
  CREATE OPERATOR dbo.- (LEFTARG = timestamp, RIGHTARG = integer, FUNCTION = dbo.tsql_subdays);
END
$do$;

-- dbo.RemoveChar(x), as the schema script defines it: the digits of x as a number ('SA0012'
-- gives 12, 'Line10' 10; no digits 0, NULL NULL), so that names sort by their number.
CREATE OR REPLACE FUNCTION dbo.removechar(text) RETURNS bigint LANGUAGE sql IMMUTABLE
  AS $$SELECT coalesce(nullif(left(regexp_replace($1, '[^0-9]', '', 'g'), 18), '')::bigint, CASE WHEN $1 IS NOT NULL THEN 0 END)$$;
CREATE OR REPLACE FUNCTION dbo.removechar(anynonarray) RETURNS bigint LANGUAGE sql IMMUTABLE AS $$SELECT dbo.removechar($1::text)$$;

-- CONVERT(<string type>, x, style): dates by style, bit as 1/0, the rest as text.
CREATE OR REPLACE FUNCTION dbo.tsql_text(timestamp, integer) RETURNS text LANGUAGE sql STABLE AS $$
  SELECT CASE $2
    WHEN 1 THEN to_char($1, 'MM/DD/YY')      WHEN 101 THEN to_char($1, 'MM/DD/YYYY')
    WHEN 2 THEN to_char($1, 'YY.MM.DD')      WHEN 102 THEN to_char($1, 'YYYY.MM.DD')
    WHEN 3 THEN to_char($1, 'DD/MM/YY')      WHEN 103 THEN to_char($1, 'DD/MM/YYYY')
    WHEN 4 THEN to_char($1, 'DD.MM.YY')      WHEN 104 THEN to_char($1, 'DD.MM.YYYY')
    WHEN 5 THEN to_char($1, 'DD-MM-YY')      WHEN 105 THEN to_char($1, 'DD-MM-YYYY')
    WHEN 6 THEN to_char($1, 'DD Mon YY')     WHEN 106 THEN to_char($1, 'DD Mon YYYY')
    WHEN 7 THEN to_char($1, 'Mon DD, YY')    WHEN 107 THEN to_char($1, 'Mon DD, YYYY')
    WHEN 8 THEN to_char($1, 'HH24:MI:SS')    WHEN 108 THEN to_char($1, 'HH24:MI:SS')  WHEN 24 THEN to_char($1, 'HH24:MI:SS')
    WHEN 10 THEN to_char($1, 'MM-DD-YY')     WHEN 110 THEN to_char($1, 'MM-DD-YYYY')
    WHEN 11 THEN to_char($1, 'YY/MM/DD')     WHEN 111 THEN to_char($1, 'YYYY/MM/DD')
    WHEN 12 THEN to_char($1, 'YYMMDD')       WHEN 112 THEN to_char($1, 'YYYYMMDD')
    WHEN 13 THEN to_char($1, 'DD Mon YYYY HH24:MI:SS:MS')  WHEN 113 THEN to_char($1, 'DD Mon YYYY HH24:MI:SS:MS')
    WHEN 14 THEN to_char($1, 'HH24:MI:SS:MS')              WHEN 114 THEN to_char($1, 'HH24:MI:SS:MS')
    WHEN 9 THEN to_char($1, 'Mon DD YYYY FMHH12:MI:SS:MSAM')  WHEN 109 THEN to_char($1, 'Mon DD YYYY FMHH12:MI:SS:MSAM')
    WHEN 20 THEN to_char($1, 'YYYY-MM-DD HH24:MI:SS')      WHEN 120 THEN to_char($1, 'YYYY-MM-DD HH24:MI:SS')
    WHEN 21 THEN to_char($1, 'YYYY-MM-DD HH24:MI:SS.MS')   WHEN 121 THEN to_char($1, 'YYYY-MM-DD HH24:MI:SS.MS')
    WHEN 25 THEN to_char($1, 'YYYY-MM-DD HH24:MI:SS.MS')   WHEN 23 THEN to_char($1, 'YYYY-MM-DD')
    WHEN 126 THEN to_char($1, 'YYYY-MM-DD"T"HH24:MI:SS.MS') WHEN 127 THEN to_char($1, 'YYYY-MM-DD"T"HH24:MI:SS.MS')
    ELSE to_char($1, 'Mon ') || lpad(to_char($1, 'FMDD'), 2) || to_char($1, ' YYYY ') || lpad(to_char($1, 'FMHH12'), 2) || to_char($1, ':MIAM')
  END $$;
CREATE OR REPLACE FUNCTION dbo.tsql_text(date, integer) RETURNS text LANGUAGE sql STABLE
  AS $$SELECT CASE WHEN $2 IN (0, 100) THEN to_char($1, 'YYYY-MM-DD') ELSE dbo.tsql_text($1::timestamp, $2) END$$;
CREATE OR REPLACE FUNCTION dbo.tsql_text(time, integer) RETURNS text LANGUAGE sql STABLE AS $$SELECT $1::text$$;
CREATE OR REPLACE FUNCTION dbo.tsql_text(text, integer) RETURNS text LANGUAGE sql IMMUTABLE AS $$SELECT $1$$;
CREATE OR REPLACE FUNCTION dbo.tsql_text(boolean, integer) RETURNS text LANGUAGE sql IMMUTABLE AS $$SELECT CASE WHEN $1 THEN '1' ELSE '0' END$$;
CREATE OR REPLACE FUNCTION dbo.tsql_text(smallint, integer) RETURNS text LANGUAGE sql IMMUTABLE AS $$SELECT $1::text$$;
CREATE OR REPLACE FUNCTION dbo.tsql_text(integer, integer) RETURNS text LANGUAGE sql IMMUTABLE AS $$SELECT $1::text$$;
CREATE OR REPLACE FUNCTION dbo.tsql_text(bigint, integer) RETURNS text LANGUAGE sql IMMUTABLE AS $$SELECT $1::text$$;
CREATE OR REPLACE FUNCTION dbo.tsql_text(numeric, integer) RETURNS text LANGUAGE sql IMMUTABLE AS $$SELECT $1::text$$;
CREATE OR REPLACE FUNCTION dbo.tsql_text(double precision, integer) RETURNS text LANGUAGE sql IMMUTABLE AS $$SELECT $1::text$$;
CREATE OR REPLACE FUNCTION dbo.tsql_text(uuid, integer) RETURNS text LANGUAGE sql IMMUTABLE AS $$SELECT upper($1::text)$$;

-- CONVERT(<date type>, 'text', style): the text read by the style's layout.
CREATE OR REPLACE FUNCTION dbo.tsql_todate(text, integer) RETURNS timestamp LANGUAGE sql STABLE AS $$
  SELECT CASE
    WHEN $2 IN (1, 101, 10, 110)  THEN to_timestamp($1, 'MM/DD/YYYY HH24:MI:SS')::timestamp
    WHEN $2 IN (3, 103, 4, 104, 5, 105) THEN to_timestamp($1, 'DD/MM/YYYY HH24:MI:SS')::timestamp
    WHEN $2 IN (6, 106, 13, 113)  THEN to_timestamp($1, 'DD Mon YYYY HH24:MI:SS')::timestamp
    WHEN $2 IN (2, 102, 11, 111)  THEN to_timestamp($1, 'YYYY/MM/DD HH24:MI:SS')::timestamp
    WHEN $2 IN (12, 112)          THEN to_timestamp($1, 'YYYYMMDD')::timestamp
    ELSE $1::timestamp END $$;
CREATE OR REPLACE FUNCTION dbo.tsql_todate(timestamp, integer) RETURNS timestamp LANGUAGE sql IMMUTABLE AS $$SELECT $1$$;

-- Date parts, named as T-SQL names them (day, dd, d, month, mm, m ...).
CREATE OR REPLACE FUNCTION dbo.tsql_part(text) RETURNS text LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE lower($1)
    WHEN 'yy' THEN 'year' WHEN 'yyyy' THEN 'year' WHEN 'qq' THEN 'quarter' WHEN 'q' THEN 'quarter'
    WHEN 'mm' THEN 'month' WHEN 'm' THEN 'month' WHEN 'dy' THEN 'dayofyear' WHEN 'y' THEN 'dayofyear'
    WHEN 'dd' THEN 'day' WHEN 'd' THEN 'day' WHEN 'wk' THEN 'week' WHEN 'ww' THEN 'week'
    WHEN 'dw' THEN 'weekday' WHEN 'w' THEN 'weekday' WHEN 'hh' THEN 'hour' WHEN 'mi' THEN 'minute'
    WHEN 'n' THEN 'minute' WHEN 'ss' THEN 'second' WHEN 's' THEN 'second' WHEN 'ms' THEN 'millisecond'
    ELSE lower($1) END $$;

CREATE OR REPLACE FUNCTION dbo.datepart(text, timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE dbo.tsql_part($1)
    WHEN 'year' THEN extract(year FROM $2) WHEN 'quarter' THEN extract(quarter FROM $2)
    WHEN 'month' THEN extract(month FROM $2) WHEN 'dayofyear' THEN extract(doy FROM $2)
    WHEN 'day' THEN extract(day FROM $2) WHEN 'weekday' THEN extract(dow FROM $2) + 1
    WHEN 'week' THEN (extract(doy FROM $2)::int + extract(dow FROM date_trunc('year', $2))::int - 1) / 7 + 1
    WHEN 'hour' THEN extract(hour FROM $2) WHEN 'minute' THEN extract(minute FROM $2)
    WHEN 'second' THEN floor(extract(second FROM $2)) WHEN 'millisecond' THEN floor(extract(milliseconds FROM $2)) % 1000
  END::integer $$;

CREATE OR REPLACE FUNCTION dbo.datename(text, timestamp) RETURNS text LANGUAGE sql STABLE AS $$
  SELECT CASE dbo.tsql_part($1) WHEN 'month' THEN to_char($2, 'FMMonth') WHEN 'weekday' THEN to_char($2, 'FMDay')
    ELSE dbo.datepart($1, $2)::text END $$;

CREATE OR REPLACE FUNCTION dbo.datediff(text, timestamp, timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE dbo.tsql_part($1)
    WHEN 'year' THEN extract(year FROM $3) - extract(year FROM $2)
    WHEN 'quarter' THEN (extract(year FROM $3) * 4 + extract(quarter FROM $3)) - (extract(year FROM $2) * 4 + extract(quarter FROM $2))
    WHEN 'month' THEN (extract(year FROM $3) * 12 + extract(month FROM $3)) - (extract(year FROM $2) * 12 + extract(month FROM $2))
    WHEN 'week' THEN (($3::date - extract(dow FROM $3)::int) - ($2::date - extract(dow FROM $2)::int)) / 7
    WHEN 'hour' THEN (extract(epoch FROM date_trunc('hour', $3)) - extract(epoch FROM date_trunc('hour', $2))) / 3600
    WHEN 'minute' THEN (extract(epoch FROM date_trunc('minute', $3)) - extract(epoch FROM date_trunc('minute', $2))) / 60
    WHEN 'second' THEN extract(epoch FROM date_trunc('second', $3)) - extract(epoch FROM date_trunc('second', $2))
    WHEN 'millisecond' THEN (extract(epoch FROM $3) - extract(epoch FROM $2)) * 1000
    ELSE $3::date - $2::date
  END::integer $$;

CREATE OR REPLACE FUNCTION dbo.dateadd(text, numeric, timestamp) RETURNS timestamp LANGUAGE sql IMMUTABLE AS $$
  SELECT $3 + trunc($2) * CASE dbo.tsql_part($1)
    WHEN 'year' THEN interval '1 year' WHEN 'quarter' THEN interval '3 months' WHEN 'month' THEN interval '1 month'
    WHEN 'week' THEN interval '7 days' WHEN 'hour' THEN interval '1 hour' WHEN 'minute' THEN interval '1 minute'
    WHEN 'second' THEN interval '1 second' WHEN 'millisecond' THEN interval '1 millisecond'
    ELSE interval '1 day' END $$;

CREATE OR REPLACE FUNCTION dbo.year(timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS $$SELECT extract(year FROM $1)::integer$$;
CREATE OR REPLACE FUNCTION dbo.month(timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS $$SELECT extract(month FROM $1)::integer$$;
CREATE OR REPLACE FUNCTION dbo.day(timestamp) RETURNS integer LANGUAGE sql IMMUTABLE AS $$SELECT extract(day FROM $1)::integer$$;
CREATE OR REPLACE FUNCTION dbo.getdate() RETURNS timestamp LANGUAGE sql STABLE AS $$SELECT LOCALTIMESTAMP$$;
CREATE OR REPLACE FUNCTION dbo.datefromparts(integer, integer, integer) RETURNS date LANGUAGE sql IMMUTABLE AS $$SELECT make_date($1, $2, $3)$$;
CREATE OR REPLACE FUNCTION dbo.eomonth(timestamp) RETURNS date LANGUAGE sql IMMUTABLE
  AS $$SELECT (date_trunc('month', $1) + interval '1 month - 1 day')::date$$;

-- Strings and numbers.
CREATE OR REPLACE FUNCTION dbo.len(text) RETURNS integer LANGUAGE sql IMMUTABLE AS $$SELECT length(rtrim($1))$$;
CREATE OR REPLACE FUNCTION dbo.charindex(text, text, integer DEFAULT 1) RETURNS integer LANGUAGE sql IMMUTABLE AS $$
  SELECT CASE WHEN strpos(lower(substr($2, greatest($3, 1))), lower($1)) = 0 THEN 0
              ELSE strpos(lower(substr($2, greatest($3, 1))), lower($1)) + greatest($3, 1) - 1 END $$;
CREATE OR REPLACE FUNCTION dbo.isnumeric(text) RETURNS integer LANGUAGE sql IMMUTABLE
  AS $$SELECT CASE WHEN trim($1) ~ '^[+-]?(\d+\.?\d*|\.\d+)([eE][+-]?\d+)?$' THEN 1 ELSE 0 END$$;
CREATE OR REPLACE FUNCTION dbo.isnumeric(anynonarray) RETURNS integer LANGUAGE sql IMMUTABLE AS $$SELECT dbo.isnumeric($1::text)$$;
CREATE OR REPLACE FUNCTION dbo.replicate(text, integer) RETURNS text LANGUAGE sql IMMUTABLE AS $$SELECT repeat($1, $2)$$;
CREATE OR REPLACE FUNCTION dbo.space(integer) RETURNS text LANGUAGE sql IMMUTABLE AS $$SELECT repeat(' ', $1)$$;
CREATE OR REPLACE FUNCTION dbo.str(numeric, integer DEFAULT 10, integer DEFAULT 0) RETURNS text LANGUAGE sql IMMUTABLE
  AS $$SELECT lpad(round($1, $3)::text, $2)$$;
CREATE OR REPLACE FUNCTION dbo.square(double precision) RETURNS double precision LANGUAGE sql IMMUTABLE AS $$SELECT $1 * $1$$;
CREATE OR REPLACE FUNCTION dbo.round(double precision, integer) RETURNS double precision LANGUAGE sql IMMUTABLE
  AS $$SELECT round($1::numeric, $2)::double precision$$;
CREATE OR REPLACE FUNCTION dbo.round(numeric, integer, integer) RETURNS numeric LANGUAGE sql IMMUTABLE
  AS $$SELECT CASE WHEN $3 = 0 THEN round($1, $2) ELSE trunc($1, $2) END$$;

-- Identities and objects.
CREATE OR REPLACE FUNCTION dbo.scope_identity() RETURNS numeric LANGUAGE plpgsql VOLATILE AS $$
BEGIN RETURN lastval(); EXCEPTION WHEN others THEN RETURN NULL; END $$;
CREATE OR REPLACE FUNCTION dbo.ident_current(text) RETURNS numeric LANGUAGE sql STABLE AS $$
  SELECT pg_sequence_last_value(pg_get_serial_sequence(to_regclass($1)::text, a.attname)::regclass)
    FROM pg_attribute a WHERE a.attrelid = to_regclass($1) AND a.attidentity <> '' LIMIT 1 $$;
CREATE OR REPLACE FUNCTION dbo.object_id(text, text DEFAULT NULL) RETURNS integer LANGUAGE sql STABLE AS $$
  SELECT coalesce(to_regclass(lower(replace(replace($1, '[', ''), ']', '')))::oid::integer,
    (SELECT p.oid::integer FROM pg_proc p JOIN pg_namespace n ON n.oid = p.pronamespace
      WHERE n.nspname IN ('dbo', 'public') AND p.proname = lower(regexp_replace(replace(replace($1, '[', ''), ']', ''), '^.*\.', '')) LIMIT 1)) $$;

-- Sets each identity of a table past its largest value (after rows written with their own IDs).
CREATE OR REPLACE FUNCTION dbo.tsql_reseed(text) RETURNS void LANGUAGE plpgsql AS $$
DECLARE col text; seq text; mx bigint;
BEGIN
  FOR col IN SELECT a.attname FROM pg_attribute a WHERE a.attrelid = to_regclass(lower($1)) AND a.attidentity <> '' LOOP
    seq := pg_get_serial_sequence(to_regclass(lower($1))::text, col);
    EXECUTE format('SELECT max(%I) FROM %s', col, to_regclass(lower($1))) INTO mx;
    IF mx IS NOT NULL THEN PERFORM setval(seq, mx); END IF;
  END LOOP;
END $$;
CREATE OR REPLACE FUNCTION dbo.tsql_reseed_all() RETURNS void LANGUAGE plpgsql AS $$
DECLARE t text;
BEGIN
  FOR t IN SELECT DISTINCT c.oid::regclass::text FROM pg_class c JOIN pg_attribute a ON a.attrelid = c.oid
      JOIN pg_namespace n ON n.oid = c.relnamespace WHERE a.attidentity <> '' AND n.nspname IN ('dbo', 'public') LOOP
    PERFORM dbo.tsql_reseed(t);
  END LOOP;
END $$;

-- INFORMATION_SCHEMA.TABLES / VIEWS / COLUMNS of the program's own objects, names in their T-SQL case.
CREATE OR REPLACE VIEW dbo.tsql_tables AS
  SELECT current_database()::citext AS table_catalog, 'dbo'::citext AS table_schema,
         coalesce(nm.name, c.relname)::citext AS table_name,
         (CASE c.relkind WHEN 'v' THEN 'VIEW' ELSE 'BASE TABLE' END)::citext AS table_type
    FROM pg_class c JOIN pg_namespace s ON s.oid = c.relnamespace LEFT JOIN dbo.tsql_names nm ON nm.lname = c.relname
   WHERE s.nspname IN ('dbo', 'public') AND c.relkind IN ('r', 'v', 'p') AND c.relname NOT LIKE 'tsql\_%';
CREATE OR REPLACE VIEW dbo.tsql_views AS
  SELECT table_catalog, table_schema, table_name, pg_get_viewdef(to_regclass(lower(table_name::text)))::citext AS view_definition
    FROM dbo.tsql_tables WHERE table_type = 'VIEW';
CREATE OR REPLACE VIEW dbo.tsql_columns AS
  SELECT t.table_catalog, t.table_schema, t.table_name, coalesce(nm.name, a.attname)::citext AS column_name,
         a.attnum::integer AS ordinal_position,
         (CASE WHEN a.attnotnull THEN 'NO' ELSE 'YES' END)::citext AS is_nullable,
         (CASE format_type(a.atttypid, NULL) WHEN 'boolean' THEN 'bit' WHEN 'integer' THEN 'int' WHEN 'numeric' THEN 'decimal'
            WHEN 'timestamp without time zone' THEN 'datetime' WHEN 'bytea' THEN 'varbinary' WHEN 'double precision' THEN 'float'
            WHEN 'citext' THEN 'nvarchar' WHEN 'text' THEN 'nvarchar' WHEN 'character varying' THEN 'nvarchar'
            ELSE format_type(a.atttypid, NULL) END)::citext AS data_type
    FROM dbo.tsql_tables t JOIN pg_attribute a ON a.attrelid = to_regclass(lower(t.table_name::text))
    LEFT JOIN dbo.tsql_names nm ON nm.lname = a.attname
   WHERE a.attnum > 0 AND NOT a.attisdropped;
GRANT SELECT ON dbo.tsql_tables, dbo.tsql_views, dbo.tsql_columns TO PUBLIC;

-- A string given the type of a UNION's other branches: '' (or blanks) becomes $2 ('0', '1900-01-01'), as T-SQL converts it.
CREATE OR REPLACE FUNCTION dbo.tsql_blank(text, text) RETURNS text LANGUAGE sql IMMUTABLE AS $$SELECT CASE WHEN btrim($1) = '' THEN $2 ELSE $1 END$$;
