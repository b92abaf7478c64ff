#!/usr/bin/perl
# Stand-in for the game server's vehicles.pl, the script that spawns randomly damaged vehicles
# into the map's database. Takes the options the program passes (--hostname --username --password
# --database --port --limit --world --cleanup), connects to the database with them and adds
# vehicles to its instance_vehicle table: for each class pattern in @vehicles up to its limit in
# @vehicleLimits, each with its chance in @chances, and no more than --limit in all. --cleanup
# first removes destroyed ones (damage 1). Exits 0 on success and non-zero otherwise.
use strict;
use DBI;
use Getopt::Long;

my @vehicles = ("%boat%","%civil%","A10","ATV%","car%","hilux%","Ikarus%","Landrover%","Lada%","M1030","Old_bike%","PBX","S1203%","Skoda%","SUV%","Tractor","TT650%","UAZ%","UH1H%","UralCivil","UralCivil2","V3S_Civ","Volha%","VWGolf");
my @vehicleLimits = (6,3,1,3,5,3,3,3,2,1,10,1,4,3,1,3,1,4,4,3,2,2,3,2);
my @chances = (0.65,0.55,0.1,0.7,0.75,0.55,0.55,0.55,0.45,0.45,0.95,0.55,0.55,0.65,0.45,0.55,0.7,0.65,0.25,0.55,0.45,0.55,0.55,0.6);

my %opt = (hostname => 'localhost', port => 3306, limit => 500);
GetOptions(\%opt, 'hostname=s', 'username=s', 'password=s', 'database=s', 'port=i', 'limit=i', 'world=s', 'cleanup')
    or die "usage: vehicles.pl --username U --password P --database D [--hostname H] [--port N] [--limit N] [--world W] [--cleanup]\n";
defined $opt{$_} or die "vehicles.pl: --$_ is missing\n" for qw(username password database world);

my $dbh = DBI->connect("DBI:mysql:database=$opt{database};host=$opt{hostname};port=$opt{port}",
    $opt{username}, $opt{password}, { RaiseError => 1, PrintError => 0 });
$dbh->do('DELETE FROM instance_vehicle WHERE damage >= 1') if $opt{cleanup};
my ($count) = $dbh->selectrow_array('SELECT COUNT(*) FROM instance_vehicle');
my $added = 0;
for my $i (0 .. $#vehicles) {
    my $classes = $dbh->selectcol_arrayref('SELECT class_name FROM vehicle WHERE class_name LIKE ?', undef, $vehicles[$i]);
    next unless @$classes;
    for (1 .. $vehicleLimits[$i]) {
        last if $count >= $opt{limit};
        next if rand() > $chances[$i];
        $dbh->do('INSERT INTO instance_vehicle (class_name, damage) VALUES (?, ?)', undef,
            $classes->[int rand @$classes], sprintf('%.2f', rand 0.9));
        $count++;
        $added++;
    }
}
$dbh->disconnect;
print "vehicles.pl: $added vehicles added to $opt{database} ($opt{world}), $count in all\n";
exit 0;
