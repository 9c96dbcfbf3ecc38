-- The schema of pclocksys.mdb, which the build makes beside pclock.exe where none is there.
create table sys (编号 integer primary key autoincrement, sysrun boolean, connectnet boolean, remotesvr boolean, lmd int, lockscm boolean, inputunlock boolean, hotkey text, zcode text, jmqd boolean);
insert into sys values (1, 0, 0, 0, 50, 0, 0, 'M', '', 0);
create table blackProcess (id integer primary key autoincrement, name text, Processname text not null, closeit boolean default 0, ttimer int);
create table mustrunlist (id integer primary key autoincrement, name text, Processname text, file text, runbykey boolean default 0, runbynokey boolean default 0);
create table ddtx (编号 integer primary key autoincrement, rqsj datetime, tsxx text, zxml text, ycml boolean default 0);
