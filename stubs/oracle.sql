-- Stand-in for the Oracle built-in TRUNC(date) that the page's SQL calls and PostgreSQL lacks:
-- the date part of a timestamp.
CREATE OR REPLACE FUNCTION TRUNC(d TIMESTAMP) RETURNS DATE AS $$ SELECT d::DATE $$ LANGUAGE SQL IMMUTABLE;
