CREATE TABLE Billing (Student_ID integer PRIMARY KEY, Comments text);
INSERT INTO Billing VALUES (100062607, 'none'), (100062608, 'paid');
