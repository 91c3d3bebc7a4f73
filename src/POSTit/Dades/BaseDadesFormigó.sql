-- Concrete catalogue: made at build time into BaseDadesFormigó.mdb (SQLite) beside the program.
-- Tables and columns as BaseDadesFormigóDataSet (all text, "Tipus formigó" the key). Values in SI
-- as the forms label them: Ex, Gxy, fck, fcm, fcd in Pa; alfa in 1/ºC; Densitat in kg/m3;
-- Pes específic in N/m3; s the cement coefficient of exp(s(1-(28/t)^0.5)); Factor seguretat the
-- partial factor of concrete.
--  EHE (HA), EHE (HP): EHE-08 art. 39: Ecm = 8500 fcm^(1/3) MPa, fcm = fck + 8 MPa, fcd = fck/1.5,
--    nu 0.2, alfa 1E-5; reinforced/prestressed concrete 25 kN/m3.
--  EC2: EN 1992-1-1 table 3.1 (Ecm, fcm = fck + 8 MPa), fcd = fck/1.5 (alfa_cc = 1).
--  ACI: ACI 318, f'c by its psi grade, Ec = 57000 (f'c)^0.5 psi, fcm the required average strength
--    f'cr without test records, fcd = phi f'c with phi = 0.65 (Factor seguretat 1/phi); 150 pcf.
--  BS8110: characteristic cube strength fcu in fck, Ec = 20 + 0.2 fcu GPa (BS 8110-2 7.2),
--    fcd = 0.67 fcu/1.5; 24 kN/m3.
--  CEB: CEB-FIP Model Code 1990, Eci = 21500 (fcm/10)^(1/3) MPa, fcm = fck + 8 MPa.
--  GB50010: GB 50010-2010 tables 4.1.3-4.1.5: fck (prism), fcd = fc, Ec, Gc = 0.4 Ec; gamma_c 1.4.
--  Where a code gives no mean strength (BS8110, GB50010) fcm = fck + 8 MPa; s = 0.25 (cement
--  class N, EHE-08/EC2/MC90) in every table.
-- Usuari holds the user's own concretes and starts empty.
CREATE TABLE `EHE (HA)` (`Tipus formigó` VARCHAR(50) NOT NULL PRIMARY KEY, `Ex` VARCHAR(50), `Vxy` VARCHAR(50), `Gxy` VARCHAR(50), `alfa` VARCHAR(50), `Densitat` VARCHAR(50), `Pes específic` VARCHAR(50), `fck` VARCHAR(50), `fcm` VARCHAR(50), `fcd` VARCHAR(50), `s` VARCHAR(50), `Factor seguretat` VARCHAR(50));
INSERT INTO `EHE (HA)` VALUES ('HA-25', '2.7264E+10', '0.2', '1.136E+10', '1E-05', '2500', '25000', '2.5E+07', '3.3E+07', '1.6667E+07', '0.25', '1.5');
INSERT INTO `EHE (HA)` VALUES ('HA-30', '2.8577E+10', '0.2', '1.1907E+10', '1E-05', '2500', '25000', '3E+07', '3.8E+07', '2E+07', '0.25', '1.5');
INSERT INTO `EHE (HA)` VALUES ('HA-35', '2.9779E+10', '0.2', '1.2408E+10', '1E-05', '2500', '25000', '3.5E+07', '4.3E+07', '2.3333E+07', '0.25', '1.5');
INSERT INTO `EHE (HA)` VALUES ('HA-40', '3.0891E+10', '0.2', '1.2871E+10', '1E-05', '2500', '25000', '4E+07', '4.8E+07', '2.6667E+07', '0.25', '1.5');
INSERT INTO `EHE (HA)` VALUES ('HA-45', '3.1928E+10', '0.2', '1.3304E+10', '1E-05', '2500', '25000', '4.5E+07', '5.3E+07', '3E+07', '0.25', '1.5');
INSERT INTO `EHE (HA)` VALUES ('HA-50', '3.2902E+10', '0.2', '1.3709E+10', '1E-05', '2500', '25000', '5E+07', '5.8E+07', '3.3333E+07', '0.25', '1.5');
CREATE TABLE `EHE (HP)` (`Tipus formigó` VARCHAR(50) NOT NULL PRIMARY KEY, `Ex` VARCHAR(50), `Vxy` VARCHAR(50), `Gxy` VARCHAR(50), `alfa` VARCHAR(50), `Densitat` VARCHAR(50), `Pes específic` VARCHAR(50), `fck` VARCHAR(50), `fcm` VARCHAR(50), `fcd` VARCHAR(50), `s` VARCHAR(50), `Factor seguretat` VARCHAR(50));
INSERT INTO `EHE (HP)` VALUES ('HP-25', '2.7264E+10', '0.2', '1.136E+10', '1E-05', '2500', '25000', '2.5E+07', '3.3E+07', '1.6667E+07', '0.25', '1.5');
INSERT INTO `EHE (HP)` VALUES ('HP-30', '2.8577E+10', '0.2', '1.1907E+10', '1E-05', '2500', '25000', '3E+07', '3.8E+07', '2E+07', '0.25', '1.5');
INSERT INTO `EHE (HP)` VALUES ('HP-35', '2.9779E+10', '0.2', '1.2408E+10', '1E-05', '2500', '25000', '3.5E+07', '4.3E+07', '2.3333E+07', '0.25', '1.5');
INSERT INTO `EHE (HP)` VALUES ('HP-40', '3.0891E+10', '0.2', '1.2871E+10', '1E-05', '2500', '25000', '4E+07', '4.8E+07', '2.6667E+07', '0.25', '1.5');
INSERT INTO `EHE (HP)` VALUES ('HP-45', '3.1928E+10', '0.2', '1.3304E+10', '1E-05', '2500', '25000', '4.5E+07', '5.3E+07', '3E+07', '0.25', '1.5');
INSERT INTO `EHE (HP)` VALUES ('HP-50', '3.2902E+10', '0.2', '1.3709E+10', '1E-05', '2500', '25000', '5E+07', '5.8E+07', '3.3333E+07', '0.25', '1.5');
CREATE TABLE `EC2` (`Tipus formigó` VARCHAR(50) NOT NULL PRIMARY KEY, `Ex` VARCHAR(50), `Vxy` VARCHAR(50), `Gxy` VARCHAR(50), `alfa` VARCHAR(50), `Densitat` VARCHAR(50), `Pes específic` VARCHAR(50), `fck` VARCHAR(50), `fcm` VARCHAR(50), `fcd` VARCHAR(50), `s` VARCHAR(50), `Factor seguretat` VARCHAR(50));
INSERT INTO `EC2` VALUES ('C20/25', '3E+10', '0.2', '1.25E+10', '1E-05', '2500', '25000', '2E+07', '2.8E+07', '1.3333E+07', '0.25', '1.5');
INSERT INTO `EC2` VALUES ('C25/30', '3.1E+10', '0.2', '1.2917E+10', '1E-05', '2500', '25000', '2.5E+07', '3.3E+07', '1.6667E+07', '0.25', '1.5');
INSERT INTO `EC2` VALUES ('C30/37', '3.3E+10', '0.2', '1.375E+10', '1E-05', '2500', '25000', '3E+07', '3.8E+07', '2E+07', '0.25', '1.5');
INSERT INTO `EC2` VALUES ('C35/45', '3.4E+10', '0.2', '1.4167E+10', '1E-05', '2500', '25000', '3.5E+07', '4.3E+07', '2.3333E+07', '0.25', '1.5');
INSERT INTO `EC2` VALUES ('C40/50', '3.5E+10', '0.2', '1.4583E+10', '1E-05', '2500', '25000', '4E+07', '4.8E+07', '2.6667E+07', '0.25', '1.5');
INSERT INTO `EC2` VALUES ('C45/55', '3.6E+10', '0.2', '1.5E+10', '1E-05', '2500', '25000', '4.5E+07', '5.3E+07', '3E+07', '0.25', '1.5');
INSERT INTO `EC2` VALUES ('C50/60', '3.7E+10', '0.2', '1.5417E+10', '1E-05', '2500', '25000', '5E+07', '5.8E+07', '3.3333E+07', '0.25', '1.5');
CREATE TABLE `ACI` (`Tipus formigó` VARCHAR(50) NOT NULL PRIMARY KEY, `Ex` VARCHAR(50), `Vxy` VARCHAR(50), `Gxy` VARCHAR(50), `alfa` VARCHAR(50), `Densitat` VARCHAR(50), `Pes específic` VARCHAR(50), `fck` VARCHAR(50), `fcm` VARCHAR(50), `fcd` VARCHAR(50), `s` VARCHAR(50), `Factor seguretat` VARCHAR(50));
INSERT INTO `ACI` VALUES ('3000 psi', '2.1526E+10', '0.2', '8.969E+09', '1E-05', '2400', '23560', '2.0684E+07', '2.8958E+07', '1.3445E+07', '0.25', '1.5385');
INSERT INTO `ACI` VALUES ('4000 psi', '2.4856E+10', '0.2', '1.0356E+10', '1E-05', '2400', '23560', '2.7579E+07', '3.5853E+07', '1.7926E+07', '0.25', '1.5385');
INSERT INTO `ACI` VALUES ('5000 psi', '2.7789E+10', '0.2', '1.1579E+10', '1E-05', '2400', '23560', '3.4474E+07', '4.2747E+07', '2.2408E+07', '0.25', '1.5385');
INSERT INTO `ACI` VALUES ('6000 psi', '3.0442E+10', '0.2', '1.2684E+10', '1E-05', '2400', '23560', '4.1369E+07', '5.0332E+07', '2.689E+07', '0.25', '1.5385');
INSERT INTO `ACI` VALUES ('8000 psi', '3.5151E+10', '0.2', '1.4646E+10', '1E-05', '2400', '23560', '5.5158E+07', '6.55E+07', '3.5853E+07', '0.25', '1.5385');
CREATE TABLE `BS8110` (`Tipus formigó` VARCHAR(50) NOT NULL PRIMARY KEY, `Ex` VARCHAR(50), `Vxy` VARCHAR(50), `Gxy` VARCHAR(50), `alfa` VARCHAR(50), `Densitat` VARCHAR(50), `Pes específic` VARCHAR(50), `fck` VARCHAR(50), `fcm` VARCHAR(50), `fcd` VARCHAR(50), `s` VARCHAR(50), `Factor seguretat` VARCHAR(50));
INSERT INTO `BS8110` VALUES ('C25 (BS)', '2.5E+10', '0.2', '1.0417E+10', '1E-05', '2400', '24000', '2.5E+07', '3.3E+07', '1.1167E+07', '0.25', '1.5');
INSERT INTO `BS8110` VALUES ('C30 (BS)', '2.6E+10', '0.2', '1.0833E+10', '1E-05', '2400', '24000', '3E+07', '3.8E+07', '1.34E+07', '0.25', '1.5');
INSERT INTO `BS8110` VALUES ('C35 (BS)', '2.7E+10', '0.2', '1.125E+10', '1E-05', '2400', '24000', '3.5E+07', '4.3E+07', '1.5633E+07', '0.25', '1.5');
INSERT INTO `BS8110` VALUES ('C40 (BS)', '2.8E+10', '0.2', '1.1667E+10', '1E-05', '2400', '24000', '4E+07', '4.8E+07', '1.7867E+07', '0.25', '1.5');
INSERT INTO `BS8110` VALUES ('C45 (BS)', '2.9E+10', '0.2', '1.2083E+10', '1E-05', '2400', '24000', '4.5E+07', '5.3E+07', '2.01E+07', '0.25', '1.5');
INSERT INTO `BS8110` VALUES ('C50 (BS)', '3E+10', '0.2', '1.25E+10', '1E-05', '2400', '24000', '5E+07', '5.8E+07', '2.2333E+07', '0.25', '1.5');
CREATE TABLE `CEB` (`Tipus formigó` VARCHAR(50) NOT NULL PRIMARY KEY, `Ex` VARCHAR(50), `Vxy` VARCHAR(50), `Gxy` VARCHAR(50), `alfa` VARCHAR(50), `Densitat` VARCHAR(50), `Pes específic` VARCHAR(50), `fck` VARCHAR(50), `fcm` VARCHAR(50), `fcd` VARCHAR(50), `s` VARCHAR(50), `Factor seguretat` VARCHAR(50));
INSERT INTO `CEB` VALUES ('C20 (CEB)', '3.0303E+10', '0.2', '1.2626E+10', '1E-05', '2500', '25000', '2E+07', '2.8E+07', '1.3333E+07', '0.25', '1.5');
INSERT INTO `CEB` VALUES ('C25 (CEB)', '3.2009E+10', '0.2', '1.3337E+10', '1E-05', '2500', '25000', '2.5E+07', '3.3E+07', '1.6667E+07', '0.25', '1.5');
INSERT INTO `CEB` VALUES ('C30 (CEB)', '3.3551E+10', '0.2', '1.3979E+10', '1E-05', '2500', '25000', '3E+07', '3.8E+07', '2E+07', '0.25', '1.5');
INSERT INTO `CEB` VALUES ('C35 (CEB)', '3.4962E+10', '0.2', '1.4567E+10', '1E-05', '2500', '25000', '3.5E+07', '4.3E+07', '2.3333E+07', '0.25', '1.5');
INSERT INTO `CEB` VALUES ('C40 (CEB)', '3.6268E+10', '0.2', '1.5112E+10', '1E-05', '2500', '25000', '4E+07', '4.8E+07', '2.6667E+07', '0.25', '1.5');
INSERT INTO `CEB` VALUES ('C45 (CEB)', '3.7486E+10', '0.2', '1.5619E+10', '1E-05', '2500', '25000', '4.5E+07', '5.3E+07', '3E+07', '0.25', '1.5');
INSERT INTO `CEB` VALUES ('C50 (CEB)', '3.8629E+10', '0.2', '1.6095E+10', '1E-05', '2500', '25000', '5E+07', '5.8E+07', '3.3333E+07', '0.25', '1.5');
CREATE TABLE `GB50010` (`Tipus formigó` VARCHAR(50) NOT NULL PRIMARY KEY, `Ex` VARCHAR(50), `Vxy` VARCHAR(50), `Gxy` VARCHAR(50), `alfa` VARCHAR(50), `Densitat` VARCHAR(50), `Pes específic` VARCHAR(50), `fck` VARCHAR(50), `fcm` VARCHAR(50), `fcd` VARCHAR(50), `s` VARCHAR(50), `Factor seguretat` VARCHAR(50));
INSERT INTO `GB50010` VALUES ('C20 (GB)', '2.55E+10', '0.2', '1.02E+10', '1E-05', '2500', '25000', '1.34E+07', '2.14E+07', '9.6E+06', '0.25', '1.4');
INSERT INTO `GB50010` VALUES ('C25 (GB)', '2.8E+10', '0.2', '1.12E+10', '1E-05', '2500', '25000', '1.67E+07', '2.47E+07', '1.19E+07', '0.25', '1.4');
INSERT INTO `GB50010` VALUES ('C30 (GB)', '3E+10', '0.2', '1.2E+10', '1E-05', '2500', '25000', '2.01E+07', '2.81E+07', '1.43E+07', '0.25', '1.4');
INSERT INTO `GB50010` VALUES ('C35 (GB)', '3.15E+10', '0.2', '1.26E+10', '1E-05', '2500', '25000', '2.34E+07', '3.14E+07', '1.67E+07', '0.25', '1.4');
INSERT INTO `GB50010` VALUES ('C40 (GB)', '3.25E+10', '0.2', '1.3E+10', '1E-05', '2500', '25000', '2.68E+07', '3.48E+07', '1.91E+07', '0.25', '1.4');
INSERT INTO `GB50010` VALUES ('C45 (GB)', '3.35E+10', '0.2', '1.34E+10', '1E-05', '2500', '25000', '2.96E+07', '3.76E+07', '2.11E+07', '0.25', '1.4');
INSERT INTO `GB50010` VALUES ('C50 (GB)', '3.45E+10', '0.2', '1.38E+10', '1E-05', '2500', '25000', '3.24E+07', '4.04E+07', '2.31E+07', '0.25', '1.4');
CREATE TABLE `Usuari` (`Tipus formigó` VARCHAR(50) NOT NULL PRIMARY KEY, `Ex` VARCHAR(50), `Vxy` VARCHAR(50), `Gxy` VARCHAR(50), `alfa` VARCHAR(50), `Densitat` VARCHAR(50), `Pes específic` VARCHAR(50), `fck` VARCHAR(50), `fcm` VARCHAR(50), `fcd` VARCHAR(50), `s` VARCHAR(50), `Factor seguretat` VARCHAR(50));
