java -jar Titan.jar
