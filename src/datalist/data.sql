create table パラメータ (設定内容 text, 設定値 text);
create table ランチャーカテゴリ (ID integer primary key autoincrement, カテゴリ text, ソート integer);
create table ランチャー (ID integer primary key autoincrement, カテゴリ text, タイトル text, ソート integer);
insert into パラメータ values ('ランチャーx', '100');
insert into パラメータ values ('ランチャーy', '100');
insert into パラメータ values ('ランチャー最前面', 'true');
insert into パラメータ values ('ランチャー位置固定', 'false');
insert into パラメータ values ('ランチャーソート', 'auto');
