-- The program's database, in SQLite's SQL. The OleDb stand-in (stubs/OleDb) runs this script to
-- create DBbakup.accdb beside the program where that file does not exist yet.
CREATE TABLE Weight_Table (ID INTEGER PRIMARY KEY AUTOINCREMENT, Weight_id INTEGER, Vhicale TEXT, Wheel TEXT, Weight_Price DOUBLE, Driver_name TEXT, Driver_mobile TEXT, Material_name TEXT, Material_Price DOUBLE, Material_Price_Type TEXT, Quantity TEXT, Quantity_Type TEXT, Ship_Name TEXT, Weight_Type TEXT, Sender_name TEXT, Sender_Address TEXT, Sender_Mobile TEXT, Sender_Email TEXT, Receiver_name TEXT, Receiver_Address TEXT, Receiver_Mobile TEXT, Receiver_Email TEXT, Load_Operator TEXT, Unload_Operator TEXT, Load_Weight DOUBLE, Unload_Weight DOUBLE, Net_Weight DOUBLE, Dust DOUBLE, Real_net DOUBLE, Bangla_mon DOUBLE, Total_Price DOUBLE, Weight_Status TEXT, Comment TEXT, Load_Date TEXT, Load_Time TEXT, Unload_Date TEXT, Unload_Time TEXT, Net_Date TEXT, Net_Time TEXT, Net_weightS TEXT);
CREATE TABLE Weight_Field_Name (ID INTEGER, Weight_id TEXT, Vhicale TEXT, Wheel TEXT, Weight_Price TEXT, Driver_name TEXT, Driver_mobile TEXT, Material_name TEXT, Material_Price TEXT, Material_Price_Type TEXT, Quantity TEXT, Quantity_Type TEXT, Ship_Name TEXT, Weight_Type TEXT, Sender_name TEXT, Sender_Address TEXT, Sender_Mobile TEXT, Sender_Email TEXT, Receiver_name TEXT, Receiver_Address TEXT, Receiver_Mobile TEXT, Receiver_Email TEXT, Load_Operator TEXT, Unload_Operator TEXT, Load_Weight TEXT, Unload_Weight TEXT, Net_Weight TEXT, Dust TEXT, Real_net TEXT, Bangla_mon TEXT, Total_Price TEXT, Weight_Status TEXT, Comment TEXT, Load_Date TEXT, Load_Time TEXT, Unload_Date TEXT, Unload_Time TEXT, Net_Date TEXT, Net_Time TEXT);
INSERT INTO Weight_Field_Name VALUES (1, 'Weight ID', 'Truck No', 'Wheel', 'Weight Price', 'Driver', 'Driver Mobile', 'Material', 'Material Price', 'Price Type', 'Quantity', 'Quantity Type', 'Ship Name', 'Weight Type', 'Sender', 'Sender Address', 'Sender Mobile', 'Sender Email', 'Receiver', 'Receiver Address', 'Receiver Mobile', 'Receiver Email', 'Load Operator', 'Unload Operator', 'Load Weight', 'Unload Weight', 'Net Weight', 'Dust', 'Real Net', 'Mon', 'Total Price', 'Status', 'Comment', 'Load Date', 'Load Time', 'Unload Date', 'Unload Time', 'Net Date', 'Net Time');
CREATE TABLE settingBE_Table (ID INTEGER, bangla TEXT);
INSERT INTO settingBE_Table VALUES (1, 'English');
CREATE TABLE Powre_User_Table (ID INTEGER, LoginUser TEXT, cr TEXT);
INSERT INTO Powre_User_Table VALUES (1, 'admin', 'admin');
CREATE TABLE Operator_Table (ID INTEGER, User_Name TEXT, Password TEXT);
INSERT INTO Operator_Table VALUES (1, 'admin', 'admin');
CREATE TABLE Material_Table (Item_Id INTEGER, Item_Name TEXT, Item_price DOUBLE, Item_price_Type TEXT);
CREATE TABLE Truck_Type_Table (id INTEGER, Truck_no TEXT, Wheel TEXT, Price DOUBLE);
CREATE TABLE Driver_Table (id INTEGER, Driver_name TEXT, Driver_mobile TEXT);
CREATE TABLE Sender_Table (id INTEGER, Sender_name TEXT, Sender_Address TEXT, Sender_Mobile TEXT, Sender_Email TEXT);
CREATE TABLE Receiver_Table (id INTEGER, Receiver_name TEXT, Receiver_Address TEXT, Receiver_Mobile TEXT, Receiver_Email TEXT);
CREATE TABLE Weight_Price_Table (id INTEGER, Price DOUBLE);
CREATE TABLE Weight_Serial_TBL (ID INTEGER, Last_Serial INTEGER);
INSERT INTO Weight_Serial_TBL VALUES (1, 0);
CREATE TABLE Company_Name_Table (ID INTEGER, Company_name TEXT, Company_Address TEXT, Company_Mobile TEXT);
INSERT INTO Company_Name_Table VALUES (1, '', '', '');
CREATE TABLE Com_Port_Table (ID INTEGER, Port_Name TEXT, Baud_Rate INTEGER);
INSERT INTO Com_Port_Table VALUES (1, '', 9600);
CREATE TABLE Bill_Design_Table (ID INTEGER, Bill TEXT);
INSERT INTO Bill_Design_Table VALUES (1, 'bill1');
CREATE TABLE SMS_Setting_Table (ID INTEGER, User_Name TEXT, Password TEXT, Reg_Name TEXT, Reg_Mobile TEXT, Reg_Email TEXT, Recharge_Amount TEXT, Recharge_TrxID TEXT, Default_Number TEXT, Server_Url TEXT);
INSERT INTO SMS_Setting_Table (ID) VALUES (1);
CREATE TABLE Email_Setting_Table (ID INTEGER, Email TEXT, Password TEXT, Smtp_Host TEXT, Smtp_Port INTEGER);
INSERT INTO Email_Setting_Table VALUES (1, '', '', 'localhost', 25);
