-- The database and its user (run once as root).
create database if not exists ksp character set utf8mb4;
create user if not exists 'ksp'@'localhost' identified by 'ksp';
grant all on ksp.* to 'ksp'@'localhost';
