-- The four tables of the company database that ICModule reads.
create table if not exists icitems (itemcode varchar(30) primary key, itemdesc varchar(100));
create table if not exists icitemgroup (itemgroup varchar(50) primary key);
create table if not exists icitemtype (itemtype varchar(50) primary key);
create table if not exists icitemctrl (ctrlcode varchar(30) primary key, ctrldesc varchar(100));
