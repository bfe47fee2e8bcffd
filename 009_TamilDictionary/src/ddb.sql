-- The dictionary database ddb.sen (SQLite): English word and its Tamil meaning.
-- Jet compares text without regard to case, so eng_word does too.
CREATE TABLE td_db (eng_word TEXT COLLATE NOCASE PRIMARY KEY, meaning TEXT);
INSERT INTO td_db VALUES ('hello', 'வணக்கம்');
INSERT INTO td_db VALUES ('water', 'தண்ணீர், நீர்');
INSERT INTO td_db VALUES ('book', 'புத்தகம், நூல்');
INSERT INTO td_db VALUES ('house', 'வீடு');
INSERT INTO td_db VALUES ('mother', 'அம்மா, தாய்');
INSERT INTO td_db VALUES ('father', 'அப்பா, தந்தை');
INSERT INTO td_db VALUES ('tree', 'மரம்');
INSERT INTO td_db VALUES ('sun', 'சூரியன், கதிரவன்');
INSERT INTO td_db VALUES ('moon', 'நிலா, சந்திரன்');
INSERT INTO td_db VALUES ('flower', 'பூ, மலர்');
INSERT INTO td_db VALUES ('rain', 'மழை');
INSERT INTO td_db VALUES ('school', 'பள்ளி');
INSERT INTO td_db VALUES ('friend', 'நண்பன், தோழன்');
INSERT INTO td_db VALUES ('love', 'அன்பு');
INSERT INTO td_db VALUES ('food', 'உணவு');
INSERT INTO td_db VALUES ('morning', 'காலை');
INSERT INTO td_db VALUES ('language', 'மொழி');
INSERT INTO td_db VALUES ('computer', 'கணினி');
INSERT INTO td_db VALUES ('dictionary', 'அகராதி');
