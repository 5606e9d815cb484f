-- The empty database the program ships with. The OleDb stand-in (stubs/OleDb.vb) creates
-- RememberAll.dat from this script beside the exe when that file does not exist yet.
create table clocks (id integer primary key autoincrement, name text, timezone text, active integer default 0, intray integer default 0, volgorde integer default 4, ontop integer default 0, bcolor integer, fcolor integer, showdate integer default 0, px integer, py integer, ondesktop integer default 0);
create table reminders (id integer primary key autoincrement, name text, intray integer default 0, volgorde integer default 4, ontop integer default 0, bcolor integer, fcolor integer, pl integer, pt integer, ondesktop integer default 0, remdate text, sound text, showdate integer default 0, rep integer default 0, showalways integer default 0);
create table countdown (id integer primary key autoincrement, name text, intray integer default 0, ontop integer default 0, bcolor integer, fcolor integer, pl integer, pt integer, ondesktop integer default 0, starttime text, showme integer default 0);
create table posts (id integer primary key autoincrement, name text, intray integer default 0, volgorde integer default 4, ontop integer default 0, bcolor integer, fcolor integer, pl integer, pt integer, ondesktop integer default 0, remdate text, sound text, rep integer default 0, mem text);
create table shoppinglist (id integer primary key autoincrement, name text, intray integer default 0, volgorde integer default 4, ontop integer default 0, bcolor integer, fcolor integer, pl integer, pt integer, ondesktop integer default 0);
create table shopitems (id integer primary key autoincrement, slid integer, itemtext text, aantal integer default 0);
create table parm (pname text, pval text);
insert into parm (pname, pval) values ('ACT', 'TRAIL');
insert into parm (pname, pval) values ('ACTCODE', '');
insert into parm (pname, pval) values ('ACTNAME', '');
insert into parm (pname, pval) values ('FIRSTUSE', '');
insert into parm (pname, pval) values ('BALK', '-1');
