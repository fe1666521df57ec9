-- talteVio: the plainest seed data that starting the program needs (load after schema.sql).
SET NAMES utf8mb4;
USE cs2002;
