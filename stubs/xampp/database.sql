-- Stand-in: the databases as the set-up wizard leaves them. make-tree.sh runs this once while it
-- initialises the bundled MySQL's data folder (mariadb-install-db --extra-file); root keeps an
-- empty password. Each map has its database with the vehicle classes of its world (vehicle) and
-- the vehicles spawned into it (instance_vehicle), which vehicles.pl fills.
FLUSH PRIVILEGES;

CREATE DATABASE dayz_chernarus;
CREATE TABLE dayz_chernarus.vehicle (class_name VARCHAR(64) NOT NULL PRIMARY KEY);
CREATE TABLE dayz_chernarus.instance_vehicle (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  class_name VARCHAR(64) NOT NULL,
  damage DOUBLE NOT NULL DEFAULT 0,
  created TIMESTAMP NOT NULL DEFAULT CURRENT_TIMESTAMP
);
INSERT INTO dayz_chernarus.vehicle VALUES
  ('ATV_US_EP1'), ('car_hatchback'), ('Fishing_Boat'), ('hilux1_civil_3_open'), ('Ikarus'),
  ('Lada1'), ('M1030'), ('Old_bike_TK_CIV_EP1'), ('PBX'), ('Skoda'), ('SUV_TK_CIV_EP1'),
  ('Tractor'), ('TT650_Ins'), ('UAZ_Unarmed_TK_EP1'), ('UH1H_DZ'), ('UralCivil'), ('V3S_Civ'),
  ('Volha_2_TK_CIV_EP1'), ('VWGolf');
INSERT INTO dayz_chernarus.instance_vehicle (class_name, damage) VALUES ('UAZ_Unarmed_TK_EP1', 0.2), ('Old_bike_TK_CIV_EP1', 1);

CREATE DATABASE dayz_lingor;
CREATE TABLE dayz_lingor.vehicle LIKE dayz_chernarus.vehicle;
CREATE TABLE dayz_lingor.instance_vehicle LIKE dayz_chernarus.instance_vehicle;
INSERT INTO dayz_lingor.vehicle SELECT * FROM dayz_chernarus.vehicle;

CREATE USER 'dayz'@'localhost' IDENTIFIED BY '123456';
GRANT ALL ON dayz_chernarus.* TO 'dayz'@'localhost';
GRANT ALL ON dayz_lingor.* TO 'dayz'@'localhost';
