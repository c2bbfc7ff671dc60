-- Database db_ahp of the program: the login, and the alternatives, criteria and scores that
-- FormAnalisa ranks. The sample is the one FormSPK holds.
CREATE TABLE users (
    username VARCHAR(50) NOT NULL PRIMARY KEY,
    password VARCHAR(50) NOT NULL
);

CREATE TABLE alternatif (
    id_alternatif INT NOT NULL PRIMARY KEY,
    nama_alternatif VARCHAR(100) NOT NULL
);

CREATE TABLE kriteria (
    id_kriteria INT NOT NULL PRIMARY KEY,
    nama_kriteria VARCHAR(100) NOT NULL,
    costbenefit VARCHAR(10) NOT NULL
);

CREATE TABLE alternatif_kriteria (
    id_alternatif INT NOT NULL,
    id_kriteria INT NOT NULL,
    nilai FLOAT NOT NULL,
    PRIMARY KEY (id_alternatif, id_kriteria)
);

INSERT INTO users (username, password) VALUES ('admin', 'admin');

INSERT INTO alternatif (id_alternatif, nama_alternatif) VALUES
(1, 'Galaxy'), (2, 'Iphone'), (3, 'BB'), (4, 'Lumia');

INSERT INTO kriteria (id_kriteria, nama_kriteria, costbenefit) VALUES
(1, 'Harga', 'cost'), (2, 'Kualitas', 'benefit'), (3, 'Fitur', 'benefit'),
(4, 'Populer', 'benefit'), (5, 'Purna Jual', 'benefit'), (6, 'Garansi', 'benefit');

INSERT INTO alternatif_kriteria (id_alternatif, id_kriteria, nilai) VALUES
(1, 1, 3500), (1, 2, 70), (1, 3, 10), (1, 4, 80), (1, 5, 3000), (1, 6, 36),
(2, 1, 4500), (2, 2, 90), (2, 3, 10), (2, 4, 60), (2, 5, 2500), (2, 6, 48),
(3, 1, 4000), (3, 2, 80), (3, 3, 9), (3, 4, 90), (3, 5, 2000), (3, 6, 48),
(4, 1, 4000), (4, 2, 70), (4, 3, 8), (4, 4, 50), (4, 5, 1500), (4, 6, 60);
