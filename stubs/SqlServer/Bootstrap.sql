-- SQL Server stand-in: the PostgreSQL side of a database (schemas, T-SQL built-in functions, catalog views).
CREATE SCHEMA IF NOT EXISTS dbo;
CREATE SCHEMA IF NOT EXISTS tsql;
CREATE SCHEMA IF NOT EXISTS sys;
CREATE SCHEMA IF NOT EXISTS "INFORMATION_SCHEMA";

-- Greek_CI_AI and its kin: ICU collations, nondeterministic where case or accents are ignored.
CREATE COLLATION IF NOT EXISTS tsql.ci_ai (provider = icu, locale = 'el-u-ks-level1', deterministic = false);
CREATE COLLATION IF NOT EXISTS tsql.ci_as (provider = icu, locale = 'el-u-ks-level2', deterministic = false);
CREATE COLLATION IF NOT EXISTS tsql.cs_as (provider = icu, locale = 'el-x-icu');

-- Views, functions and triggers keep their T-SQL text here (OBJECT_ID, sysobjects, sys.triggers).
CREATE TABLE IF NOT EXISTS tsql.modules (
	object_id serial PRIMARY KEY,
	name text NOT NULL,
	type char(2) NOT NULL,
	parent text,
	definition text,
	created timestamp NOT NULL DEFAULT localtimestamp);

-- T-SQL names longer than PostgreSQL's 63 bytes, by the shortened name that stands for them.
CREATE TABLE IF NOT EXISTS tsql.names (pg text PRIMARY KEY, tsql text NOT NULL);

CREATE OR REPLACE FUNCTION tsql.tsql_name(pg name) RETURNS text LANGUAGE sql STABLE AS $$
	SELECT coalesce((SELECT tsql FROM tsql.names WHERE names.pg = $1::text), $1::text) $$;

-- Lower case by Unicode rules (catalog names come in collation "C", which leaves Greek as it is).
CREATE OR REPLACE FUNCTION tsql.lc(t text) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT lower(t COLLATE "und-x-icu") $$;

CREATE OR REPLACE FUNCTION tsql.unquote(n text) RETURNS text LANGUAGE sql IMMUTABLE AS $$
	SELECT CASE WHEN n LIKE '[%]' THEN substr(n, 2, length(n) - 2) WHEN n LIKE '"%"' THEN substr(n, 2, length(n) - 2) ELSE n END $$;

-- Last part of a possibly qualified and bracketed name.
CREATE OR REPLACE FUNCTION tsql.object_name_part(n text) RETURNS text LANGUAGE plpgsql IMMUTABLE AS $$
DECLARE parts text[]; p text;
BEGIN
	IF n IS NULL THEN RETURN NULL; END IF;
	parts := regexp_split_to_array(n, '\.(?=(?:[^\]]*\[[^\]]*\])*[^\]]*$)');
	p := parts[array_length(parts, 1)];
	RETURN tsql.unquote(btrim(p));
END $$;

CREATE OR REPLACE FUNCTION tsql.object_id(n text, t text DEFAULT NULL) RETURNS int LANGUAGE plpgsql STABLE AS $$
DECLARE nm text := tsql.object_name_part(n); r int;
BEGIN
	IF nm IS NULL THEN RETURN NULL; END IF;
	IF t IS NULL OR upper(t) IN ('U', 'V') THEN
		SELECT c.oid::int INTO r FROM pg_class c JOIN pg_namespace s ON s.oid = c.relnamespace
		WHERE s.nspname = 'dbo' AND tsql.lc(tsql.tsql_name(c.relname)) = tsql.lc(nm)
			AND c.relkind = ANY (CASE WHEN t IS NULL THEN ARRAY['r','v','p']::"char"[] WHEN upper(t) = 'U' THEN ARRAY['r','p']::"char"[] ELSE ARRAY['v']::"char"[] END)
		LIMIT 1;
		IF r IS NOT NULL THEN RETURN r; END IF;
	END IF;
	SELECT m.object_id INTO r FROM tsql.modules m WHERE tsql.lc(m.name) = tsql.lc(nm) AND m.type <> 'V' AND (t IS NULL OR upper(t) = rtrim(m.type)) LIMIT 1;
	RETURN r;
END $$;

CREATE OR REPLACE FUNCTION tsql.col_length(t text, c text) RETURNS int LANGUAGE sql STABLE AS $$
	SELECT CASE WHEN a.atttypid = 'text'::regtype OR a.atttypid = 'bytea'::regtype THEN -1
		WHEN a.atttypmod > 4 AND a.atttypid IN ('varchar'::regtype, 'bpchar'::regtype) THEN (a.atttypmod - 4) * 2
		ELSE a.attlen::int END
	FROM pg_attribute a JOIN pg_class cl ON cl.oid = a.attrelid JOIN pg_namespace s ON s.oid = cl.relnamespace
	WHERE s.nspname = 'dbo' AND tsql.lc(tsql.tsql_name(cl.relname)) = tsql.lc(tsql.object_name_part(t)) AND tsql.lc(tsql.tsql_name(a.attname)) = tsql.lc(c)
		AND a.attnum > 0 AND NOT a.attisdropped LIMIT 1 $$;

CREATE OR REPLACE FUNCTION tsql.object_name(id int) RETURNS text LANGUAGE sql STABLE AS $$
	SELECT coalesce((SELECT tsql.tsql_name(relname) FROM pg_class WHERE oid = id::oid), (SELECT name FROM tsql.modules WHERE object_id = id)) $$;

-- Conversions with T-SQL rules.
CREATE OR REPLACE FUNCTION tsql.to_bit(v numeric) RETURNS smallint LANGUAGE sql IMMUTABLE AS $$ SELECT CASE WHEN v IS NULL THEN NULL WHEN v <> 0 THEN 1::smallint ELSE 0::smallint END $$;
CREATE OR REPLACE FUNCTION tsql.to_bit(v text) RETURNS smallint LANGUAGE sql IMMUTABLE AS $$
	SELECT CASE WHEN v IS NULL THEN NULL WHEN upper(btrim(v)) = 'TRUE' THEN 1::smallint WHEN upper(btrim(v)) = 'FALSE' THEN 0::smallint
		WHEN btrim(v)::numeric <> 0 THEN 1::smallint ELSE 0::smallint END $$;
CREATE OR REPLACE FUNCTION tsql.to_bit(v boolean) RETURNS smallint LANGUAGE sql IMMUTABLE AS $$ SELECT CASE WHEN v IS NULL THEN NULL WHEN v THEN 1::smallint ELSE 0::smallint END $$;

CREATE OR REPLACE FUNCTION tsql.to_int(v text) RETURNS int LANGUAGE sql IMMUTABLE AS $$
	SELECT CASE WHEN btrim(v) IN ('', '-', '+') THEN 0 ELSE btrim(v)::int END $$;
CREATE OR REPLACE FUNCTION tsql.to_numeric(v text) RETURNS numeric LANGUAGE sql IMMUTABLE AS $$
	SELECT CASE WHEN btrim(v) IN ('', '-', '+', '.') THEN 0 ELSE btrim(v)::numeric END $$;

-- String of a datetime in a CONVERT style.
CREATE OR REPLACE FUNCTION tsql.datetime_to_string(d timestamp, style int DEFAULT 0) RETURNS text LANGUAGE plpgsql IMMUTABLE AS $$
DECLARE s int := coalesce(style, 0);
BEGIN
	IF d IS NULL THEN RETURN NULL; END IF;
	RETURN CASE s
		WHEN 1 THEN to_char(d, 'MM/DD/YY') WHEN 101 THEN to_char(d, 'MM/DD/YYYY')
		WHEN 2 THEN to_char(d, 'YY.MM.DD') WHEN 102 THEN to_char(d, 'YYYY.MM.DD')
		WHEN 3 THEN to_char(d, 'DD/MM/YY') WHEN 103 THEN to_char(d, 'DD/MM/YYYY')
		WHEN 4 THEN to_char(d, 'DD.MM.YY') WHEN 104 THEN to_char(d, 'DD.MM.YYYY')
		WHEN 5 THEN to_char(d, 'DD-MM-YY') WHEN 105 THEN to_char(d, 'DD-MM-YYYY')
		WHEN 10 THEN to_char(d, 'MM-DD-YY') WHEN 110 THEN to_char(d, 'MM-DD-YYYY')
		WHEN 11 THEN to_char(d, 'YY/MM/DD') WHEN 111 THEN to_char(d, 'YYYY/MM/DD')
		WHEN 12 THEN to_char(d, 'YYMMDD') WHEN 112 THEN to_char(d, 'YYYYMMDD')
		WHEN 8 THEN to_char(d, 'HH24:MI:SS') WHEN 108 THEN to_char(d, 'HH24:MI:SS')
		WHEN 20 THEN to_char(d, 'YYYY-MM-DD HH24:MI:SS') WHEN 120 THEN to_char(d, 'YYYY-MM-DD HH24:MI:SS')
		WHEN 21 THEN to_char(d, 'YYYY-MM-DD HH24:MI:SS.MS') WHEN 121 THEN to_char(d, 'YYYY-MM-DD HH24:MI:SS.MS')
		WHEN 126 THEN to_char(d, 'YYYY-MM-DD"T"HH24:MI:SS.MS')
		ELSE to_char(d, 'Mon FMDD YYYY FMHH12:MIAM') END;
END $$;

-- Datetime from a string in a CONVERT style (day-first styles read day first).
CREATE OR REPLACE FUNCTION tsql.string_to_datetime(v text, style int DEFAULT 0) RETURNS timestamp LANGUAGE plpgsql STABLE AS $$
DECLARE s int := coalesce(style, 0); t text := btrim(v);
BEGIN
	IF t IS NULL THEN RETURN NULL; END IF;
	IF t = '' THEN RETURN timestamp '1900-01-01'; END IF;
	IF s IN (3, 103, 4, 104, 5, 105, 13, 113) AND t ~ '^\d{1,2}[/.\-]\d{1,2}[/.\-]\d{2,4}' THEN
		RETURN to_timestamp(regexp_replace(t, '^(\d{1,2})[/.\-](\d{1,2})[/.\-](\d{2,4})', '\3-\2-\1'), 'YYYY-MM-DD HH24:MI:SS.MS')::timestamp;
	END IF;
	IF t ~ '^\d{8}$' THEN RETURN to_timestamp(t, 'YYYYMMDD')::timestamp; END IF;
	IF t ~ '^\d{4}\.\d{1,2}\.\d{1,2}' THEN t := regexp_replace(t, '^(\d{4})\.(\d{1,2})\.(\d{1,2})', '\1-\2-\3'); END IF;
	RETURN t::timestamp;
END $$;

CREATE OR REPLACE FUNCTION tsql.to_datetime(v text) RETURNS timestamp LANGUAGE sql STABLE AS $$ SELECT tsql.string_to_datetime(v, 0) $$;

CREATE OR REPLACE FUNCTION tsql.guid_to_string(v uuid) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT upper(v::text) $$;

CREATE OR REPLACE FUNCTION tsql.len(v text) RETURNS int LANGUAGE sql IMMUTABLE AS $$ SELECT length(rtrim(v COLLATE "default", ' ')) $$;

CREATE OR REPLACE FUNCTION tsql.charindex(f text, s text, start int DEFAULT 1) RETURNS int LANGUAGE sql IMMUTABLE AS $$
	SELECT CASE WHEN f IS NULL OR s IS NULL THEN NULL
		WHEN coalesce(start, 1) <= 1 THEN strpos(s COLLATE "default", f COLLATE "default")
		WHEN strpos(substr(s COLLATE "default", start), f COLLATE "default") = 0 THEN 0
		ELSE strpos(substr(s COLLATE "default", start), f COLLATE "default") + start - 1 END $$;

CREATE OR REPLACE FUNCTION tsql.isnumeric(v text) RETURNS int LANGUAGE sql IMMUTABLE AS $$
	SELECT CASE WHEN v ~ '^\s*[-+$]?\s*(\d+\.?\d*|\.\d+)([eEdD][-+]?\d+)?\s*$' THEN 1 ELSE 0 END $$;

-- T-SQL LIKE pattern ([...] classes, no escape character) as a regular expression.
CREATE OR REPLACE FUNCTION tsql.like_regex(p text) RETURNS text LANGUAGE plpgsql IMMUTABLE AS $$
DECLARE r text := '^'; i int := 1; c text; n int := length(p); j int;
BEGIN
	IF p IS NULL THEN RETURN NULL; END IF;
	WHILE i <= n LOOP
		c := substr(p, i, 1);
		IF c = '%' THEN r := r || '.*';
		ELSIF c = '_' THEN r := r || '.';
		ELSIF c = '[' THEN
			j := strpos(substr(p, i + 1), ']');
			IF j = 0 THEN r := r || '\['; ELSE
				r := r || '[' || CASE WHEN substr(p, i + 1, 1) = '^' THEN '^' || replace(substr(p, i + 2, j - 2), '\', '\\') ELSE replace(substr(p, i + 1, j - 1), '\', '\\') END || ']';
				i := i + j;
			END IF;
		ELSIF c ~ '[.*+?(){}|^$\\\]]' THEN r := r || '\' || c;
		ELSE r := r || c; END IF;
		i := i + 1;
	END LOOP;
	RETURN r || '$';
END $$;

-- Text as a case- and accent-insensitive comparison sees it (upper case, accents dropped).
CREATE OR REPLACE FUNCTION tsql.ai(t text) RETURNS text LANGUAGE sql IMMUTABLE AS $$
	SELECT regexp_replace(normalize(upper(t COLLATE "default"), NFD), U&'[\0300-\036F]', '', 'g') $$;

-- REPLACE under a case-insensitive collation: every match of f, in any case, becomes r.
CREATE OR REPLACE FUNCTION tsql.replace_ci(s text, f text, r text) RETURNS text LANGUAGE sql IMMUTABLE AS $$
	SELECT CASE WHEN f = '' THEN s COLLATE "default" ELSE regexp_replace(s COLLATE "default",
		regexp_replace(f COLLATE "default", '([.\\+*?\[^\]$(){}=!<>|:\-#/])', '\\\1', 'g'),
		replace(r COLLATE "default", '\', '\\'), 'gi') END $$;

CREATE OR REPLACE FUNCTION tsql.like(v text, p text) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$
	SELECT (v COLLATE "default") ~ tsql.like_regex(p COLLATE "default") $$;

CREATE OR REPLACE FUNCTION tsql.datepart_name(p text) RETURNS text LANGUAGE sql IMMUTABLE AS $$
	SELECT CASE lower(p)
		WHEN 'yy' THEN 'year' WHEN 'yyyy' THEN 'year' WHEN 'year' THEN 'year'
		WHEN 'qq' THEN 'quarter' WHEN 'q' THEN 'quarter' WHEN 'quarter' THEN 'quarter'
		WHEN 'mm' THEN 'month' WHEN 'm' THEN 'month' WHEN 'month' THEN 'month'
		WHEN 'dy' THEN 'dayofyear' WHEN 'y' THEN 'dayofyear' WHEN 'dayofyear' THEN 'dayofyear'
		WHEN 'dd' THEN 'day' WHEN 'd' THEN 'day' WHEN 'day' THEN 'day'
		WHEN 'wk' THEN 'week' WHEN 'ww' THEN 'week' WHEN 'week' THEN 'week'
		WHEN 'dw' THEN 'weekday' WHEN 'weekday' THEN 'weekday'
		WHEN 'hh' THEN 'hour' WHEN 'hour' THEN 'hour'
		WHEN 'mi' THEN 'minute' WHEN 'n' THEN 'minute' WHEN 'minute' THEN 'minute'
		WHEN 'ss' THEN 'second' WHEN 's' THEN 'second' WHEN 'second' THEN 'second'
		WHEN 'ms' THEN 'millisecond' WHEN 'millisecond' THEN 'millisecond'
		ELSE lower(p) END $$;

CREATE OR REPLACE FUNCTION tsql.datepart(p text, d timestamp) RETURNS int LANGUAGE sql IMMUTABLE AS $$
	SELECT CASE tsql.datepart_name(p)
		WHEN 'year' THEN extract(year FROM d) WHEN 'quarter' THEN extract(quarter FROM d)
		WHEN 'month' THEN extract(month FROM d) WHEN 'dayofyear' THEN extract(doy FROM d)
		WHEN 'day' THEN extract(day FROM d) WHEN 'week' THEN floor((extract(doy FROM d) + extract(dow FROM date_trunc('year', d)) - 1) / 7) + 1
		WHEN 'weekday' THEN extract(dow FROM d) + 1 WHEN 'hour' THEN extract(hour FROM d)
		WHEN 'minute' THEN extract(minute FROM d) WHEN 'second' THEN floor(extract(second FROM d))
		WHEN 'millisecond' THEN floor(extract(milliseconds FROM d))::int % 1000 END::int $$;

CREATE OR REPLACE FUNCTION tsql.dateadd(p text, n numeric, d timestamp) RETURNS timestamp LANGUAGE sql IMMUTABLE AS $$
	SELECT CASE tsql.datepart_name(p)
		WHEN 'year' THEN d + make_interval(years => trunc(n)::int) WHEN 'quarter' THEN d + make_interval(months => 3 * trunc(n)::int)
		WHEN 'month' THEN d + make_interval(months => trunc(n)::int) WHEN 'week' THEN d + make_interval(weeks => trunc(n)::int)
		WHEN 'hour' THEN d + make_interval(hours => trunc(n)::int) WHEN 'minute' THEN d + make_interval(mins => trunc(n)::int)
		WHEN 'second' THEN d + make_interval(secs => trunc(n)) WHEN 'millisecond' THEN d + make_interval(secs => trunc(n) / 1000)
		ELSE d + make_interval(days => trunc(n)::int) END $$;

-- Number of boundaries crossed between two datetimes, as T-SQL's DATEDIFF counts them.
CREATE OR REPLACE FUNCTION tsql.datediff(p text, a timestamp, b timestamp) RETURNS int LANGUAGE sql IMMUTABLE AS $$
	SELECT CASE tsql.datepart_name(p)
		WHEN 'year' THEN extract(year FROM b) - extract(year FROM a)
		WHEN 'quarter' THEN (extract(year FROM b) - extract(year FROM a)) * 4 + extract(quarter FROM b) - extract(quarter FROM a)
		WHEN 'month' THEN (extract(year FROM b) - extract(year FROM a)) * 12 + extract(month FROM b) - extract(month FROM a)
		WHEN 'week' THEN ((b::date - extract(dow FROM b)::int) - (a::date - extract(dow FROM a)::int)) / 7
		WHEN 'hour' THEN floor(extract(epoch FROM date_trunc('hour', b) - date_trunc('hour', a)) / 3600)
		WHEN 'minute' THEN floor(extract(epoch FROM date_trunc('minute', b) - date_trunc('minute', a)) / 60)
		WHEN 'second' THEN floor(extract(epoch FROM date_trunc('second', b) - date_trunc('second', a)))
		WHEN 'millisecond' THEN floor(extract(epoch FROM date_trunc('milliseconds', b) - date_trunc('milliseconds', a)) * 1000)
		ELSE b::date - a::date END::int $$;

CREATE OR REPLACE FUNCTION tsql.datename(p text, d timestamp) RETURNS text LANGUAGE sql IMMUTABLE AS $$
	SELECT CASE tsql.datepart_name(p) WHEN 'month' THEN to_char(d, 'FMMonth') WHEN 'weekday' THEN to_char(d, 'FMDay')
		ELSE tsql.datepart(p, d)::text END $$;

CREATE OR REPLACE FUNCTION tsql.str(v float8, len int DEFAULT 10, decimals int DEFAULT 0) RETURNS text LANGUAGE sql IMMUTABLE AS $$
	SELECT CASE WHEN length(to_char(round(v::numeric, decimals), 'FM999999999999999990' || CASE WHEN decimals > 0 THEN '.' || repeat('0', decimals) ELSE '' END)) > len
		THEN repeat('*', len) ELSE lpad(to_char(round(v::numeric, decimals), 'FM999999999999999990' || CASE WHEN decimals > 0 THEN '.' || repeat('0', decimals) ELSE '' END), len) END $$;

-- Catalog views in the shape of SQL Server's.
CREATE OR REPLACE VIEW sys.objects AS
	SELECT c.oid::int AS object_id, tsql.tsql_name(c.relname) AS name, 1 AS schema_id, 0 AS parent_object_id,
		CASE c.relkind WHEN 'v' THEN 'V ' ELSE 'U ' END::char(2) AS type,
		CASE c.relkind WHEN 'v' THEN 'VIEW' ELSE 'USER_TABLE' END::text AS type_desc,
		localtimestamp AS create_date, localtimestamp AS modify_date, 0::smallint AS is_ms_shipped
	FROM pg_class c JOIN pg_namespace s ON s.oid = c.relnamespace WHERE s.nspname = 'dbo' AND c.relkind IN ('r', 'v', 'p')
	UNION ALL
	SELECT m.object_id, m.name, 1, coalesce(tsql.object_id(m.parent), 0), m.type,
		CASE rtrim(m.type) WHEN 'TR' THEN 'SQL_TRIGGER' WHEN 'FN' THEN 'SQL_SCALAR_FUNCTION' ELSE 'SQL_TABLE_VALUED_FUNCTION' END,
		m.created, m.created, 0::smallint
	FROM tsql.modules m WHERE m.type <> 'V';

CREATE OR REPLACE VIEW sys.tables AS SELECT * FROM sys.objects WHERE type = 'U ';
CREATE OR REPLACE VIEW sys.views AS SELECT * FROM sys.objects WHERE type = 'V ';
CREATE OR REPLACE VIEW sys.triggers AS
	SELECT object_id, name, parent_object_id AS parent_id, 1 AS parent_class, type, type_desc, create_date, modify_date,
		0::smallint AS is_disabled, 0::smallint AS is_instead_of_trigger FROM sys.objects WHERE type = 'TR';
CREATE OR REPLACE VIEW sys.sql_modules AS SELECT object_id, definition FROM tsql.modules;

CREATE OR REPLACE VIEW sys.columns AS
	SELECT a.attrelid::int AS object_id, tsql.tsql_name(a.attname) AS name, a.attnum::int AS column_id,
		CASE WHEN a.atttypid = 'uuid'::regtype THEN 36 WHEN a.atttypid IN ('varchar'::regtype, 'text'::regtype) THEN 231
			WHEN a.atttypid = 'int2'::regtype THEN 104 WHEN a.atttypid = 'int4'::regtype THEN 56 WHEN a.atttypid = 'int8'::regtype THEN 127
			WHEN a.atttypid = 'numeric'::regtype THEN 106 WHEN a.atttypid = 'timestamp'::regtype THEN 61 WHEN a.atttypid = 'float4'::regtype THEN 59
			WHEN a.atttypid = 'float8'::regtype THEN 62 WHEN a.atttypid = 'bytea'::regtype THEN 165 WHEN a.atttypid = 'date'::regtype THEN 40 ELSE 0 END AS system_type_id,
		CASE WHEN a.atttypid IN ('text'::regtype, 'bytea'::regtype) THEN -1 WHEN a.atttypmod > 4 AND a.atttypid = 'varchar'::regtype THEN (a.atttypmod - 4) * 2 ELSE a.attlen::int END::smallint AS max_length,
		CASE WHEN a.attnotnull THEN 0 ELSE 1 END::smallint AS is_nullable,
		CASE WHEN a.attidentity <> '' THEN 1 ELSE 0 END::smallint AS is_identity
	FROM pg_attribute a JOIN pg_class c ON c.oid = a.attrelid JOIN pg_namespace s ON s.oid = c.relnamespace
	WHERE s.nspname = 'dbo' AND c.relkind IN ('r', 'v', 'p') AND a.attnum > 0 AND NOT a.attisdropped;

CREATE OR REPLACE VIEW sys.indexes AS
	SELECT i.indrelid::int AS object_id, tsql.tsql_name(ic.relname) AS name, row_number() OVER (PARTITION BY i.indrelid ORDER BY i.indexrelid)::int AS index_id,
		CASE WHEN i.indisprimary THEN 1 ELSE 2 END::smallint AS type,
		CASE WHEN i.indisunique THEN 1 ELSE 0 END::smallint AS is_unique,
		CASE WHEN i.indisprimary THEN 1 ELSE 0 END::smallint AS is_primary_key
	FROM pg_index i JOIN pg_class ic ON ic.oid = i.indexrelid JOIN pg_class c ON c.oid = i.indrelid JOIN pg_namespace s ON s.oid = c.relnamespace
	WHERE s.nspname = 'dbo';

CREATE OR REPLACE VIEW sys.sysobjects AS
	SELECT object_id AS id, name, type AS xtype, type, 1 AS uid, parent_object_id AS parent_obj, create_date AS crdate FROM sys.objects;

CREATE OR REPLACE VIEW sys.syscolumns AS
	SELECT object_id AS id, name, column_id AS colid, system_type_id AS xtype, max_length AS length, is_nullable AS isnullable FROM sys.columns;

CREATE OR REPLACE VIEW "INFORMATION_SCHEMA"."TABLES" AS
	SELECT current_database()::text AS "TABLE_CATALOG", 'dbo'::text AS "TABLE_SCHEMA", tsql.tsql_name(c.relname) AS "TABLE_NAME",
		CASE c.relkind WHEN 'v' THEN 'VIEW' ELSE 'BASE TABLE' END::text AS "TABLE_TYPE"
	FROM pg_class c JOIN pg_namespace s ON s.oid = c.relnamespace WHERE s.nspname = 'dbo' AND c.relkind IN ('r', 'v', 'p');

CREATE OR REPLACE VIEW "INFORMATION_SCHEMA"."COLUMNS" AS
	SELECT current_database()::text AS "TABLE_CATALOG", 'dbo'::text AS "TABLE_SCHEMA", tsql.tsql_name(c.relname) AS "TABLE_NAME",
		tsql.tsql_name(a.attname) AS "COLUMN_NAME", a.attnum::int AS "ORDINAL_POSITION",
		CASE WHEN a.attnotnull THEN 'NO' ELSE 'YES' END::text AS "IS_NULLABLE",
		CASE WHEN a.atttypid = 'uuid'::regtype THEN 'uniqueidentifier' WHEN a.atttypid IN ('varchar'::regtype, 'text'::regtype) THEN 'nvarchar'
			WHEN a.atttypid = 'int2'::regtype THEN 'bit' WHEN a.atttypid = 'int4'::regtype THEN 'int' WHEN a.atttypid = 'int8'::regtype THEN 'bigint'
			WHEN a.atttypid = 'numeric'::regtype THEN 'decimal' WHEN a.atttypid = 'timestamp'::regtype THEN 'datetime' WHEN a.atttypid = 'float4'::regtype THEN 'real'
			WHEN a.atttypid = 'float8'::regtype THEN 'float' WHEN a.atttypid = 'bytea'::regtype THEN 'varbinary' WHEN a.atttypid = 'date'::regtype THEN 'date'
			ELSE format_type(a.atttypid, NULL) END::text AS "DATA_TYPE",
		CASE WHEN a.atttypid = 'text'::regtype THEN -1 WHEN a.atttypmod > 4 AND a.atttypid = 'varchar'::regtype THEN a.atttypmod - 4 END::int AS "CHARACTER_MAXIMUM_LENGTH"
	FROM pg_attribute a JOIN pg_class c ON c.oid = a.attrelid JOIN pg_namespace s ON s.oid = c.relnamespace
	WHERE s.nspname = 'dbo' AND c.relkind IN ('r', 'v', 'p') AND a.attnum > 0 AND NOT a.attisdropped;
