-- Package.mdb: product details and videos shown at start
CREATE TABLE Develop (Product TEXT COLLATE NOCASE, mobile TEXT COLLATE NOCASE, ON2 INTEGER, ON10 INTEGER, ON20 INTEGER, SplashPicture BLOB, MainPicture BLOB);
CREATE TABLE MainVideos (VideoID INTEGER, title TEXT COLLATE NOCASE, Description TEXT COLLATE NOCASE, VideoLink TEXT COLLATE NOCASE);
INSERT INTO Develop VALUES ('Milk Diary Management', '', 0, 0, 0, NULL, NULL);
