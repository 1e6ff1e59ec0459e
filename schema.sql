CREATE DATABASE IF NOT EXISTS campeonatos;
USE campeonatos;
CREATE TABLE IF NOT EXISTS Campeonatos (
  cam_ID INT NOT NULL PRIMARY KEY,
  cam_Desc VARCHAR(200) NOT NULL,
  cam_Bajada VARCHAR(500) NOT NULL
);
CREATE TABLE IF NOT EXISTS Torneos (
  tor_ID INT NOT NULL PRIMARY KEY,
  cam_ID INT NOT NULL,
  tor_Nombre VARCHAR(200) NULL,
  tor_Descripcion VARCHAR(500) NOT NULL,
  tor_Tipo VARCHAR(50) NOT NULL,
  FOREIGN KEY (cam_ID) REFERENCES Campeonatos (cam_ID)
);
CREATE USER IF NOT EXISTS 'campeonatos'@'127.0.0.1' IDENTIFIED BY 'campeonatos';
GRANT SELECT ON campeonatos.* TO 'campeonatos'@'127.0.0.1';
