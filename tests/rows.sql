-- The tests' own rows, inserted out of the order that each list promises.
delete from icitems; delete from icitemgroup; delete from icitemtype; delete from icitemctrl;
insert into icitems values ('I3', 'Bolt'), ('I1', 'Cable'), ('I2', 'Anchor');
insert into icitemgroup values ('Pipes'), ('Meters'), ('Valves');
insert into icitemtype values ('Stock'), ('Service'), ('Asset');
insert into icitemctrl values ('C3', 'Pump'), ('C1', 'Tank'), ('C2', 'Filter');
