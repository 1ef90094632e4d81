-- Stand-in for Oracle's Trunc(date), which PostgreSQL lacks: the day, without its time.
CREATE FUNCTION Trunc(timestamp) RETURNS date AS 'SELECT $1::date' LANGUAGE sql IMMUTABLE;
