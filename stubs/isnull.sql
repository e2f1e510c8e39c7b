-- Stand-in for SQL Server's built-in two-argument isnull(value, replacement), which PostgreSQL
-- lacks: the first argument unless it is null, else the second.
create or replace function isnull(anycompatible, anycompatible) returns anycompatible
  language sql immutable as 'select coalesce($1, $2)';
