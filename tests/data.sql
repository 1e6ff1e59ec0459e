USE campeonatos;
DELETE FROM Torneos WHERE cam_ID IN (1, 2);
DELETE FROM Campeonatos WHERE cam_ID IN (1, 2);
INSERT INTO Campeonatos VALUES (1, 'Campeonato Apertura', 'La bajada del Apertura'), (2, 'Campeonato Clausura', 'La bajada del Clausura');
INSERT INTO Torneos VALUES
  (10, 1, 'Torneo <b>Diez</b>', 'Descripcion diez', 'Equipos'),
  (11, 1, 'Torneo <b>Once</b>', 'Descripcion <i>once</i>', 'Equipos'),
  (12, 1, NULL, 'Descripcion doce', 'Equipos'),
  (13, 1, 'Torneo Trece', 'Descripcion trece', 'Individual'),
  (20, 2, 'Torneo Veinte', 'Descripcion veinte', 'Equipos');
