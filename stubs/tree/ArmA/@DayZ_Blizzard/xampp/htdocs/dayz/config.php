<?php
// Stand-in: the web admin tool's config.php as the set-up wizard leaves it (make-tree.sh fills in the game's folder).
define('DS', DIRECTORY_SEPARATOR);
$dbhost = "localhost";
$dbport = 3306;
$dbuser = "dayz";
$rconpassword = "adminpass";
$serverport = 2302;
$password = "123456";
$dbName = "dayz_chernarus";
$serverpath = "{ARMA}";
$serverexe = "arma2oaserver.exe";
$serverexepath = $serverpath.DS."@DayZ_Blizzard".DS."config".DS.$serverexe;
$serverconfig = "@DayZ_Blizzard".DS."config".DS."config.cfg";
$serverstring = " -beta=Expansion".DS."beta;Expansion".DS."beta".DS."Expansion -mod=@DayZ;@DayZ_Blizzard -name=Server -config=@DayZ_Blizzard".DS."config".DS."config.cfg -cfg=@DayZ_Blizzard".DS."config".DS."basic.cfg -profiles=@DayZ_Blizzard".DS."config -port=2302 -cpuCount=2 -maxMem=2047";
$becpath = $serverpath.DS."@DayZ_Blizzard".DS."config".DS."BEC";
$gamepath = "{ARMA}";
$gameexe = "arma2oaserver.exe";
$exepath = $gamepath.DS."@DayZ_Blizzard".DS."config".DS.$gameexe;
$config = "@DayZ_Blizzard".DS."config".DS."config.cfg";
?>
