-- Sample rows for the example program (company 1), loaded after stubs/db.sh has started the
-- database: stores, travel, statuses, the system row and the order message.
DELETE FROM tenpo WHERE kaisya = 1;
DELETE FROM ryokou WHERE kaisya = 1;
DELETE FROM sname WHERE kaisya = 1;
DELETE FROM systm WHERE kaisya = 1;
DELETE FROM msg WHERE no1 = 16 AND no2 = 16;
INSERT INTO tenpo VALUES (1, 1, '本店'), (1, 2, '駅前店'), (1, 3, '空港店');
INSERT INTO ryokou VALUES (1, 101, '京都一泊旅行', '本店', '075-000-0001'), (1, 102, '北海道周遊', '本店', '011-000-0002'),
                          (1, 201, '沖縄リゾート', '空港店', '098-000-0003');
INSERT INTO sname (kaisya, main, sub, nm) VALUES (1, 505, 1, '仮予約'), (1, 505, 2, '本予約'), (1, 505, 3, '入金済'), (1, 505, 9, '取消');
INSERT INTO systm VALUES (1, 4, 20);
INSERT INTO msg VALUES (16, 16, '開始が終了より後です');
