-- The external archive that PostgreSQL.vb writes into: the devices (one row a sensor of a
-- machine, named machine_sensor) and their readings.
CREATE SCHEMA IF NOT EXISTS ixnebex;

CREATE TABLE IF NOT EXISTS ixnebex.r_urzadzenia (
    urzadzenia_id serial PRIMARY KEY,
    urzadzenie_ip text NOT NULL,
    nr_czujnika integer NOT NULL
);

CREATE TABLE IF NOT EXISTS ixnebex.r_pomiary (
    urzadzenia_id integer NOT NULL REFERENCES ixnebex.r_urzadzenia,
    dataczas_pomiaru timestamp NOT NULL,
    wilgotnosc double precision,
    cisnienie double precision,
    temperatura_powietrza double precision,
    temperatura_wody double precision
);
