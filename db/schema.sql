-- The tables that ICViewINTSTK and ICViewINTSTKupdt read and write, with the columns they name.
-- The forms append sYearTag to wmstran and glmast; these are the tables of an empty tag.
create table if not exists adbranch (brancode integer primary key, brandesc varchar(100));
create table if not exists glmast (brancode integer, vochtype varchar(10), vochno varchar(30));
create table if not exists wmstran (lineid serial primary key, brancode integer, vochtype varchar(10),
  vochno varchar(30), vochdate date, itemcode varchar(30), itemdesc varchar(200),
  qty numeric, releaseqty numeric, iscancel integer);
create table if not exists icitems (itemcode varchar(30) primary key, itemdesc varchar(200));
create table if not exists icitemgroup (itemgroup varchar(30) primary key);
create table if not exists icitemtype (itemtype varchar(30) primary key);
create table if not exists icitemctrl (ctrlcode varchar(30) primary key, ctrldesc varchar(100));
