-- Stand-in for SQL Server's client handing on to PostgreSQL: the T-SQL functions and behaviours the
-- program's SQL relies on and PostgreSQL lacks. Loaded by stubs/SqlClient/setup (as superuser) into
-- the schema public of the program's database; idempotent.

-- GETDATE()
CREATE OR REPLACE FUNCTION public.getdate() RETURNS timestamp
    LANGUAGE sql STABLE AS 'SELECT localtimestamp';

-- ISNULL(a, b); a bit compared with 0/1 stays a bit
CREATE OR REPLACE FUNCTION public.isnull(anycompatible, anycompatible) RETURNS anycompatible
    LANGUAGE sql IMMUTABLE AS 'SELECT COALESCE($1, $2)';
CREATE OR REPLACE FUNCTION public.isnull(boolean, integer) RETURNS boolean
    LANGUAGE sql IMMUTABLE AS 'SELECT COALESCE($1, $2 <> 0)';

-- LEN(s): length without trailing blanks
CREATE OR REPLACE FUNCTION public.len(text) RETURNS integer
    LANGUAGE sql IMMUTABLE AS 'SELECT length(rtrim($1))';

-- DATEDIFF(unit, a, b): boundaries of the unit crossed between a and b
CREATE OR REPLACE FUNCTION public.datediff(unit text, a timestamp, b timestamp) RETURNS integer
    LANGUAGE sql IMMUTABLE AS $$
    SELECT CASE lower(unit)
        WHEN 'year' THEN extract(year FROM b)::int - extract(year FROM a)::int
        WHEN 'yy' THEN extract(year FROM b)::int - extract(year FROM a)::int
        WHEN 'month' THEN (extract(year FROM b)::int * 12 + extract(month FROM b)::int) - (extract(year FROM a)::int * 12 + extract(month FROM a)::int)
        WHEN 'mm' THEN (extract(year FROM b)::int * 12 + extract(month FROM b)::int) - (extract(year FROM a)::int * 12 + extract(month FROM a)::int)
        WHEN 'day' THEN b::date - a::date
        WHEN 'dd' THEN b::date - a::date
        WHEN 'hour' THEN ((extract(epoch FROM date_trunc('hour', b)) - extract(epoch FROM date_trunc('hour', a))) / 3600)::int
        WHEN 'minute' THEN ((extract(epoch FROM date_trunc('minute', b)) - extract(epoch FROM date_trunc('minute', a))) / 60)::int
        WHEN 'mi' THEN ((extract(epoch FROM date_trunc('minute', b)) - extract(epoch FROM date_trunc('minute', a))) / 60)::int
        WHEN 'second' THEN (extract(epoch FROM date_trunc('second', b)) - extract(epoch FROM date_trunc('second', a)))::int
    END $$;

-- TRY_CONVERT(type, x): NULL when x does not convert
CREATE OR REPLACE FUNCTION public.try_int(text) RETURNS integer LANGUAGE plpgsql IMMUTABLE AS $$
BEGIN RETURN trim($1)::integer; EXCEPTION WHEN others THEN RETURN NULL; END $$;
CREATE OR REPLACE FUNCTION public.try_bigint(text) RETURNS bigint LANGUAGE plpgsql IMMUTABLE AS $$
BEGIN RETURN trim($1)::bigint; EXCEPTION WHEN others THEN RETURN NULL; END $$;
CREATE OR REPLACE FUNCTION public.try_numeric(text) RETURNS numeric LANGUAGE plpgsql IMMUTABLE AS $$
BEGIN RETURN trim($1)::numeric; EXCEPTION WHEN others THEN RETURN NULL; END $$;
CREATE OR REPLACE FUNCTION public.try_date(text) RETURNS date LANGUAGE plpgsql STABLE AS $$
BEGIN RETURN trim($1)::date; EXCEPTION WHEN others THEN RETURN NULL; END $$;
CREATE OR REPLACE FUNCTION public.try_timestamp(text) RETURNS timestamp LANGUAGE plpgsql STABLE AS $$
BEGIN RETURN trim($1)::timestamp; EXCEPTION WHEN others THEN RETURN NULL; END $$;

-- 'a' + 'b' on text
CREATE OR REPLACE FUNCTION public.metin_topla(text, text) RETURNS text
    LANGUAGE sql IMMUTABLE AS 'SELECT $1 || $2';
DO $$ BEGIN
    IF NOT EXISTS (SELECT 1 FROM pg_operator WHERE oprname = '+' AND oprleft = 'text'::regtype AND oprright = 'text'::regtype) THEN
        CREATE OPERATOR public.+ (LEFTARG = text, RIGHTARG = text, FUNCTION = public.metin_topla);
    END IF;
END $$;

-- bit columns compared with integers (BITCOL = 1, 0 <> BITCOL) and integers stored into them
CREATE OR REPLACE FUNCTION public.bit_esit(boolean, integer) RETURNS boolean
    LANGUAGE sql IMMUTABLE AS 'SELECT $1 = ($2 <> 0)';
CREATE OR REPLACE FUNCTION public.bit_esit(integer, boolean) RETURNS boolean
    LANGUAGE sql IMMUTABLE AS 'SELECT ($1 <> 0) = $2';
CREATE OR REPLACE FUNCTION public.bit_farkli(boolean, integer) RETURNS boolean
    LANGUAGE sql IMMUTABLE AS 'SELECT $1 <> ($2 <> 0)';
CREATE OR REPLACE FUNCTION public.bit_farkli(integer, boolean) RETURNS boolean
    LANGUAGE sql IMMUTABLE AS 'SELECT ($1 <> 0) <> $2';
DO $$ BEGIN
    IF NOT EXISTS (SELECT 1 FROM pg_operator WHERE oprname = '=' AND oprleft = 'boolean'::regtype AND oprright = 'integer'::regtype) THEN
        CREATE OPERATOR public.= (LEFTARG = boolean, RIGHTARG = integer, FUNCTION = public.bit_esit);
        CREATE OPERATOR public.= (LEFTARG = integer, RIGHTARG = boolean, FUNCTION = public.bit_esit);
        CREATE OPERATOR public.<> (LEFTARG = boolean, RIGHTARG = integer, FUNCTION = public.bit_farkli);
        CREATE OPERATOR public.<> (LEFTARG = integer, RIGHTARG = boolean, FUNCTION = public.bit_farkli);
    END IF;
END $$;
UPDATE pg_cast SET castcontext = 'a'
 WHERE castsource = 'integer'::regtype AND casttarget = 'boolean'::regtype AND castcontext = 'e';

-- rowversion: 8 new bytes on each insert and update; the trigger's argument names the column
CREATE OR REPLACE FUNCTION public.surum_yenile() RETURNS trigger LANGUAGE plpgsql AS $$
BEGIN
    NEW := jsonb_populate_record(NEW, jsonb_build_object(TG_ARGV[0],
        '\x' || encode(substring(uuid_send(gen_random_uuid()) FROM 1 FOR 8), 'hex')));
    RETURN NEW;
END $$;

-- <db>.sys.columns and OBJECT_ID('[db].dbo.TABLE')
CREATE SCHEMA IF NOT EXISTS sys;
CREATE OR REPLACE VIEW sys.columns AS
    SELECT a.attrelid AS object_id, upper(a.attname::text) AS name
      FROM pg_attribute a JOIN pg_class c ON c.oid = a.attrelid
     WHERE a.attnum > 0 AND NOT a.attisdropped;
GRANT USAGE ON SCHEMA sys TO PUBLIC;
GRANT SELECT ON sys.columns TO PUBLIC;
CREATE OR REPLACE FUNCTION public.object_id(text) RETURNS oid LANGUAGE sql STABLE AS $$
    SELECT to_regclass(lower(regexp_replace(replace(replace($1, '[', ''), ']', ''), '\.dbo\.', '.', 'i')))::oid $$;
