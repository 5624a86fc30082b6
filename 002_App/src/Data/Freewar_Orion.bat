java -jar tribalcity.jar
