-- Schema and first data of the program's database, salaty.sdf. The build makes the file from
-- this script; SDF() copies it into the user's profile.
CREATE TABLE settings (Name TEXT PRIMARY KEY, Value TEXT);
INSERT INTO settings (Name, Value) VALUES
  ('Country_Code', 'EG'), ('City_Name', 'Cairo'), ('City_ID', '1'),
  ('La', '30.0444'), ('Lo', '31.2357'), ('Method', '5'), ('AsrMethod', '0'), ('Summer', '0');

CREATE TABLE General_Settings (Name TEXT PRIMARY KEY, Value TEXT);
INSERT INTO General_Settings (Name, Value) VALUES
  ('First_Install', '0'), ('Current_Ver', ''), ('Startup_Windows', '1'),
  ('Enable_Notification_Circle', '1'), ('Notification_Circle_Location', '0'),
  ('Glow_At', '10'), ('Circle_Opacity', '0.8'),
  ('Enable_Show_Do3aa', '1'), ('Show_Do3aa_XMins', '30'), ('Hide_Do3aa_With_XMin', '1'),
  ('Prayer_Notif_Mins', '0,5,10,15,20,25,30,45,60'),
  ('Prayer_Notif_Before_Mins', '10,10,10,10,10,10'),
  ('Prayer_Notif_After_Mins', '15,15,15,15,15,15'),
  ('Prayer_Notif_At_Mins', '1,0,1,1,1,1'),
  ('Athan_Name', 'أذان مكة'), ('Athan_Volume', '0.7'), ('Athan_Design', '1'),
  ('Notification_Snd_Name', 'تنبيه هادئ');

CREATE TABLE Countries (Country_ID INTEGER PRIMARY KEY, Country_Name TEXT, Country_Code TEXT, Method INTEGER);
INSERT INTO Countries VALUES
  (1, 'مصر', 'EG', 5), (2, 'السعودية', 'SA', 4), (3, 'الإمارات', 'AE', 3), (4, 'الولايات المتحدة', 'US', 2);

CREATE TABLE Cities (City_ID INTEGER, City_Name TEXT, Country_Code TEXT, Lo REAL, La REAL, Tz TEXT);
INSERT INTO Cities VALUES
  (1, 'Cairo', 'EG', 31.2357, 30.0444, '2'), (2, 'Alexandria', 'EG', 29.9187, 31.2001, '2'),
  (1, 'Makkah', 'SA', 39.8262, 21.4225, '3'), (2, 'Riyadh', 'SA', 46.6753, 24.7136, '3'),
  (1, 'Dubai', 'AE', 55.2708, 25.2048, '4'), (2, 'Abu Dhabi', 'AE', 54.3773, 24.4539, '4'),
  (1, 'New York', 'US', -74.006, 40.7128, '−5'), (2, 'Chicago', 'US', -87.6298, 41.8781, '−6');

-- In the order of PrayTime's calculation methods: the combo's index is the method.
CREATE TABLE Methods (Name TEXT);
INSERT INTO Methods VALUES
  ('جعفري'), ('جامعة العلوم الإسلامية بكراتشي'), ('الجمعية الإسلامية لأمريكا الشمالية'),
  ('رابطة العالم الإسلامي'), ('أم القرى بمكة المكرمة'), ('الهيئة المصرية العامة للمساحة'),
  ('مخصص'), ('جامعة طهران');

-- intervals: one entry per phrase row, the seconds into the athan at which each phrase shows.
CREATE TABLE Azan_Snd (Name TEXT, Url TEXT, Is_Fajr INTEGER, intervals TEXT);
INSERT INTO Azan_Snd VALUES
  ('أذان مكة', 'Athan_Makkah.mp3', 0, '0,12,30,48,66,84'),
  ('أذان الفجر', 'Athan_Fajr.mp3', 1, '0,12,30,48,66,84');

CREATE TABLE Athan_Phrases (URL TEXT, Is_Fajr INTEGER);
INSERT INTO Athan_Phrases VALUES
  ('Allahu_Akbar.png', 0), ('Shahada.png', 0), ('Hayya_Ala_Salah.png', 0),
  ('Hayya_Ala_Falah.png', 0), ('Assalatu_Khayrun.png', 1);

CREATE TABLE Notification_Snds (Name TEXT, Value TEXT);
INSERT INTO Notification_Snds VALUES ('تنبيه هادئ', 'Notify_Soft.mp3'), ('جرس', 'Notify_Bell.mp3');

CREATE TABLE Quotes (ID INTEGER PRIMARY KEY, post_content TEXT, seen INTEGER);
INSERT INTO Quotes (ID, post_content) VALUES
  (1, 'سبحان الله وبحمده، سبحان الله العظيم'),
  (2, 'لا إله إلا أنت سبحانك إني كنت من الظالمين'),
  (3, 'اللهم صل وسلم على نبينا محمد'),
  (4, 'رب اغفر لي ولوالدي وللمؤمنين يوم يقوم الحساب');
