CREATE TABLE Car (CarID INTEGER PRIMARY KEY AUTOINCREMENT, CarModel TEXT, CarType TEXT, CarColour TEXT,
  CarFuel TEXT, CarYear TEXT, CarEngine TEXT, CarTransmission TEXT, CarWheelSize TEXT, CarBluetooth YESNO,
  CarNavigation YESNO, CarSecurity YESNO, CarSunroof YESNO, Picture TEXT);
