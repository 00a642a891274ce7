''' <summary>
''' Runs a tick-driven pandemic game on a map of twelve zone buttons, alongside a four-choice quiz
''' whose answers change both the virus and the player's defences. Load sets the shared Virus
''' parameters, fills Continents, seeds one zone and shows a question. The start button then unlocks
''' input and starts Timer1. Each tick advances every zone's infections, deaths and vaccinations,
''' recomputes global totals and recolours the map. Correct answers raise vaccine progress and earn
''' buffs, while runs of wrong answers mutate the virus. Continents and Virus are the state every
''' method reads and writes, and Endgame hands over to the stats form when ticks run out.
''' </summary>
Public Class VirusGameForm
    ''' <summary>
    ''' Twelve zones, indices 0 to 11, left as Nothing until InitialiseData fills them. Every loop
    ''' runs to Continents.Length - 1 and finds each zone's map button by name, so the array and the
    ''' buttons must stay in step.
    ''' </summary>
    Public Continents(11) As GeographyData
    ''' <summary>
    ''' The quiz pool. Each entry holds a question, four options and the letter A to D of the right
    ''' one, compared exactly with the letter AnswerQuestion receives. Answered entries are removed,
    ''' so the list only shrinks and no question is asked twice in one game.
    ''' </summary>
    Public Questions As New List(Of QuestionsData) From {
        New QuestionsData With {.Question = "Corona is Latin for what?", .AnswerA = "Crown", .AnswerB = "Death", .AnswerC = "Disease", .AnswerD = "Sadness", .Correct = "A"},
        New QuestionsData With {.Question = "How many bones does an adult human have?", .AnswerA = "156", .AnswerB = "206", .AnswerC = "256", .AnswerD = "306", .Correct = "B"},
        New QuestionsData With {.Question = "The term Renal refers to which organ(s)?", .AnswerA = "Eyes", .AnswerB = "Liver", .AnswerC = "Brain", .AnswerD = "Kidneys", .Correct = "D"},
        New QuestionsData With {.Question = "How many hearts do jellyfish have?", .AnswerA = "0", .AnswerB = "1", .AnswerC = "2", .AnswerD = "3", .Correct = "A"},
        New QuestionsData With {.Question = "How many stomachs do cows have?", .AnswerA = "2", .AnswerB = "3", .AnswerC = "4", .AnswerD = "5", .Correct = "C"},
        New QuestionsData With {.Question = "Which cruise ship suffered a coronavirus outbreak in January 2020 and at one point had the second most cases anywhere?", .AnswerA = "Regal Great", .AnswerB = "Golden Pearl", .AnswerC = "Diamond Princess", .AnswerD = "Stallion", .Correct = "C"},
        New QuestionsData With {.Question = "Where was the first covid case outside of China confirmed on 13th Jan 2020?", .AnswerA = "Japan", .AnswerB = "Thailand", .AnswerC = "Italy", .AnswerD = "Iran", .Correct = "B"},
        New QuestionsData With {.Question = "What vitamin does the sun's ultraviolet rays help the skin produce?", .AnswerA = "A", .AnswerB = "B", .AnswerC = "C", .AnswerD = "D", .Correct = "D"},
        New QuestionsData With {.Question = "The structure in a cell that controls the cell's activities is called the", .AnswerA = "Cell membrane", .AnswerB = "Cytoplasm", .AnswerC = "Mitochondrion", .AnswerD = "Nucleus", .Correct = "D"},
        New QuestionsData With {.Question = "Plants receive their nutrients mainly from", .AnswerA = "chlorophyll", .AnswerB = "Atmosphere", .AnswerC = "Light", .AnswerD = "Soil", .Correct = "D"},
        New QuestionsData With {.Question = "movement of cells against concentration gradient is called", .AnswerA = "Osmosis", .AnswerB = "Active Transport", .AnswerC = "Diffusion", .AnswerD = "Passive Transport", .Correct = "B"},
        New QuestionsData With {.Question = "Process of cell division can take place by", .AnswerA = "heterosis", .AnswerB = "fusion", .AnswerC = "mitosis", .AnswerD = "None of these", .Correct = "C"},
        New QuestionsData With {.Question = "Plants that grow in saline water are called", .AnswerA = "halophytes", .AnswerB = "hydrophytes", .AnswerC = "mesophytes", .AnswerD = "thallophytes", .Correct = "A"},
        New QuestionsData With {.Question = "Which disease has the highest fatality rate (per case)?", .AnswerA = "Bubonic Plague", .AnswerB = "Rabies", .AnswerC = "Smallpox", .AnswerD = "Malaria", .Correct = "B"},
        New QuestionsData With {.Question = "As of 26th March 2021, how many vaccine doses per 100 persons have been given by USA?", .AnswerA = "20", .AnswerB = "30", .AnswerC = "40", .AnswerD = "50", .Correct = "C"},
        New QuestionsData With {.Question = "As of 26th March 2021, how many vaccine doses per 100 persons have been given by the UK?", .AnswerA = "28", .AnswerB = "38", .AnswerC = "48", .AnswerD = "58", .Correct = "C"},
        New QuestionsData With {.Question = "As of 26th March 2021, how many vaccine doses per 100 persons have been given by the France?", .AnswerA = "7", .AnswerB = "14", .AnswerC = "21", .AnswerD = "28", .Correct = "B"},
        New QuestionsData With {.Question = "As of 26th March 2021, how many vaccine doses per 100 persons have been given by Serbia?", .AnswerA = "15", .AnswerB = "25", .AnswerC = "35", .AnswerD = "45", .Correct = "C"},
        New QuestionsData With {.Question = "As of 26th March 2021, how many vaccine doses per 100 persons have been given by Israel?", .AnswerA = "85", .AnswerB = "95", .AnswerC = "105", .AnswerD = "115", .Correct = "D"},
        New QuestionsData With {.Question = "How many more times denser is concrete than water?", .AnswerA = "1.5", .AnswerB = "2.5", .AnswerC = "3.5", .AnswerD = "4.5", .Correct = "B"},
        New QuestionsData With {.Question = "How many Covid 19 Vaccines are approved for use in the UK", .AnswerA = "2", .AnswerB = "3", .AnswerC = "4", .AnswerD = "5", .Correct = "B"},
        New QuestionsData With {.Question = "The ship blocking the suez canal is called what?", .AnswerA = "The Ever Given", .AnswerB = "The Ever Green", .AnswerC = "The Everest", .AnswerD = "The Ever Ready", .Correct = "A"},
        New QuestionsData With {.Question = "What is the closest planet to earth (by average distance over time)?", .AnswerA = "Mercury", .AnswerB = "Venus", .AnswerC = "Mars", .AnswerD = "Jupiter", .Correct = "A"},
        New QuestionsData With {.Question = "Who is the patron saint of spain?", .AnswerA = "James", .AnswerB = "John", .AnswerC = "Benedict", .AnswerD = "Pablo", .Correct = "A"},
        New QuestionsData With {.Question = "How many blue stripes are there on the U.S. flag?", .AnswerA = "0", .AnswerB = "6", .AnswerC = "7", .AnswerD = "13", .Correct = "A"},
        New QuestionsData With {.Question = "In the Bible, how does the Virgin Mary learn of her pregnancy with baby Jesus?", .AnswerA = "God tells her", .AnswerB = "Gabriel tells her", .AnswerC = "She dreams it", .AnswerD = "Doctor tells her", .Correct = "B"},
        New QuestionsData With {.Question = "Which astrological sign is a crab?", .AnswerA = "Pisces", .AnswerB = "Aquarius", .AnswerC = "Cancer", .AnswerD = "Virgo", .Correct = "C"},
        New QuestionsData With {.Question = "Who painted the Mona Lisa?", .AnswerA = "Van Gogh", .AnswerB = "Da Vinci", .AnswerC = "Picasso", .AnswerD = "Monet", .Correct = "B"},
        New QuestionsData With {.Question = "Which country gifted the Statue of Liberty to the U.S.?", .AnswerA = "Germany", .AnswerB = "France", .AnswerC = "Spain", .AnswerD = "Italy", .Correct = "B"},
        New QuestionsData With {.Question = "The Powerpuff Girls are 3 distinct colors. What are they?", .AnswerA = "Red Yellow Green", .AnswerB = "Yellow Blue Green", .AnswerC = "Blue Green Red", .AnswerD = "Green Purple Orange", .Correct = "C"},
        New QuestionsData With {.Question = "Which planet in our solar system is the largest?", .AnswerA = "Jupiter", .AnswerB = "Saturn", .AnswerC = "Neptune", .AnswerD = "Mercury", .Correct = "A"},
        New QuestionsData With {.Question = "Which social media platform came out in 2003?", .AnswerA = "Myspace", .AnswerB = "Twitter", .AnswerC = "Facebook", .AnswerD = "Tumblr", .Correct = "A"},
        New QuestionsData With {.Question = "How many hearts does an octopus have?", .AnswerA = "0", .AnswerB = "1", .AnswerC = "2", .AnswerD = "3", .Correct = "D"},
        New QuestionsData With {.Question = "What is the rarest blood type?", .AnswerA = "O", .AnswerB = "A", .AnswerC = "B", .AnswerD = "AB-negative", .Correct = "D"},
        New QuestionsData With {.Question = "In the movie Good Will Hunting, which college does Skylar attend?", .AnswerA = "Harvard", .AnswerB = "Yale", .AnswerC = "Columbia", .AnswerD = "UCLA", .Correct = "A"},
        New QuestionsData With {.Question = "Where in Pennsylvania is The Office based?", .AnswerA = "Philadelphia", .AnswerB = "Pittsburgh", .AnswerC = "Scranton", .AnswerD = "Lancaster", .Correct = "C"},
        New QuestionsData With {.Question = "In Greek Mythology, who is the Queen of the Underworld?", .AnswerA = "Pandora", .AnswerB = "Medusa", .AnswerC = "Helen", .AnswerD = "Persephone", .Correct = "D"},
        New QuestionsData With {.Question = "The Da Vinci Code opens with a murder in which museum:", .AnswerA = "The Guggenheim", .AnswerB = "The Louvre", .AnswerC = "The Van Gough", .AnswerD = "The Metropolitan Museum of Art", .Correct = "B"},
        New QuestionsData With {.Question = "Where is the headquarters of the United Nations?", .AnswerA = "Brussels", .AnswerB = "Paris", .AnswerC = "New York", .AnswerD = "Washington DC", .Correct = "C"},
        New QuestionsData With {.Question = "Which breed of dog was the heaviest ever dog?", .AnswerA = "Great Dane", .AnswerB = "St Bernard", .AnswerC = "Leonberger", .AnswerD = "English Mastiff", .Correct = "D"},
        New QuestionsData With {.Question = "What colour is the neutral wire in a UK plug?", .AnswerA = "Green/Yellow", .AnswerB = "Blue", .AnswerC = "Brown", .AnswerD = "Grey", .Correct = "B"},
        New QuestionsData With {.Question = "Who sang 'the times they are a changing?'", .AnswerA = "Elton John", .AnswerB = "Freddie Mercury", .AnswerC = "Bob Dylan", .AnswerD = "Bruce Springsteen", .Correct = "C"},
        New QuestionsData With {.Question = "What colour is the live wire in a UK plug?", .AnswerA = "Green/Yellow", .AnswerB = "Blue", .AnswerC = "Brown", .AnswerD = "Grey", .Correct = "C"},
        New QuestionsData With {.Question = "What colour is the earth wire in a UK plug?", .AnswerA = "Green/Yellow", .AnswerB = "Blue", .AnswerC = "Brown", .AnswerD = "Grey", .Correct = "A"},
        New QuestionsData With {.Question = "What is the density of aluminium (kg/m3)", .AnswerA = "1800", .AnswerB = "2700", .AnswerC = "3500", .AnswerD = "4200", .Correct = "B"},
        New QuestionsData With {.Question = "What is the density of steel (kg/m3)", .AnswerA = "2700", .AnswerB = "5600", .AnswerC = "7800", .AnswerD = "9000", .Correct = "C"},
        New QuestionsData With {.Question = "Which of these is NOT a tectonic plate name?", .AnswerA = "Indo-Australian", .AnswerB = "Cocos", .AnswerC = "Juan de Fuca", .AnswerD = "Guinean", .Correct = "D"},
        New QuestionsData With {.Question = "What kind of tectoninc plate boundary is located in Iceland", .AnswerA = "Divergant", .AnswerB = "Convergant", .AnswerC = "Conservative", .AnswerD = "Liberal", .Correct = "A"},
        New QuestionsData With {.Question = "In a flame test what colour will Lithium Li+ ions burn?", .AnswerA = "Yellow", .AnswerB = "Green", .AnswerC = "Blue", .AnswerD = "Red", .Correct = "D"},
        New QuestionsData With {.Question = "In a flame test what colour will Copper Cu2+ ions burn?", .AnswerA = "Red/Yellow", .AnswerB = "Blue/Green", .AnswerC = "Purple", .AnswerD = "Red/Brown", .Correct = "B"},
        New QuestionsData With {.Question = "Hinkley Point C will be what kind of nuclear reactor?", .AnswerA = "Advanced Gas Reactor", .AnswerB = "Pressurised Water Reactor", .AnswerC = "Boiling Water Reactor", .AnswerD = "Fast Breeder Reactor", .Correct = "B"},
        New QuestionsData With {.Question = "The ITER fusion reactor is located where?", .AnswerA = "France", .AnswerB = "Canada", .AnswerC = "Japan", .AnswerD = "Switzerland", .Correct = "A"},
        New QuestionsData With {.Question = "Which of these is not a currently operating UK nuclear plant?", .AnswerA = "Dungeness", .AnswerB = "Sizewell", .AnswerC = "Hartlepool", .AnswerD = "Dounreay", .Correct = "D"},
        New QuestionsData With {.Question = "Which country producest the most nuclear energy?", .AnswerA = "China", .AnswerB = "France", .AnswerC = "Russia", .AnswerD = "USA", .Correct = "D"},
        New QuestionsData With {.Question = "Which country produces the most solar power PER PERSON?", .AnswerA = "Australia", .AnswerB = "Germany", .AnswerC = "Japan", .AnswerD = "Netherlands", .Correct = "A"},
        New QuestionsData With {.Question = "Which of these countries produces more wind power?", .AnswerA = "Sweden", .AnswerB = "Brazil", .AnswerC = "India", .AnswerD = "Canada", .Correct = "C"},
        New QuestionsData With {.Question = "Which of these fuels is the largest proportion of global energy production?", .AnswerA = "Oil", .AnswerB = "Coal", .AnswerC = "Nuclear", .AnswerD = "Gas", .Correct = "A"},
        New QuestionsData With {.Question = "Which of these countries has more total coronavirus deaths?", .AnswerA = "Russia", .AnswerB = "France", .AnswerC = "Iran", .AnswerD = "Colombia", .Correct = "A"},
        New QuestionsData With {.Question = "Which of these countries has more total coronavirus deaths?", .AnswerA = "Spain", .AnswerB = "Turkey", .AnswerC = "Argentina", .AnswerD = "Ukraine", .Correct = "A"},
        New QuestionsData With {.Question = "Which of these countries has more total coronavirus deaths?", .AnswerA = "Bulgaria", .AnswerB = "Pakistan", .AnswerC = "Belgium", .AnswerD = "Egypt", .Correct = "C"},
        New QuestionsData With {.Question = "Which of these countries has more total coronavirus deaths?", .AnswerA = "Greece", .AnswerB = "Serbia", .AnswerC = "Azerbaijan", .AnswerD = "Sweden", .Correct = "D"},
        New QuestionsData With {.Question = "Which of these countries has more total coronavirus deaths?", .AnswerA = "UK", .AnswerB = "India", .AnswerC = "Italy", .AnswerD = "Germany", .Correct = "B"},
        New QuestionsData With {.Question = "Which of these countries has had more coronavirus cases per person?", .AnswerA = "Argentina", .AnswerB = "Germany", .AnswerC = "UK", .AnswerD = "Romania", .Correct = "C"},
        New QuestionsData With {.Question = "Which of these countries has had more coronavirus cases per person?", .AnswerA = "Austria", .AnswerB = "Spain", .AnswerC = "USA", .AnswerD = "Australia", .Correct = "C"},
        New QuestionsData With {.Question = "Which of these countries has had more coronavirus cases per person?", .AnswerA = "Croatia", .AnswerB = "Netherlands", .AnswerC = "Argentina", .AnswerD = "Bulgaria", .Correct = "B"},
        New QuestionsData With {.Question = "Which of these countries has given more coronavirus vaccine does per person?", .AnswerA = "Estonia", .AnswerB = "Qatar", .AnswerC = "USA", .AnswerD = "Serbia", .Correct = "C"},
        New QuestionsData With {.Question = "Which of these countries has given more coronavirus vaccine does per person?", .AnswerA = "France", .AnswerB = "Hungary", .AnswerC = "Iceland", .AnswerD = "Germany", .Correct = "B"},
        New QuestionsData With {.Question = "Which of these countries has given more coronavirus vaccine does per person?", .AnswerA = "Canada", .AnswerB = "Switzerland", .AnswerC = "Saudi Arabia", .AnswerD = "Ukraine", .Correct = "B"},
        New QuestionsData With {.Question = "Which of these countries has given more coronavirus vaccine does per person?", .AnswerA = "Chile", .AnswerB = "USA", .AnswerC = "UK", .AnswerD = "UAE", .Correct = "D"},
        New QuestionsData With {.Question = "Hinkley Point C will produce what percentage of UK electricity needs?", .AnswerA = "1", .AnswerB = "3", .AnswerC = "7", .AnswerD = "12", .Correct = "C"},
        New QuestionsData With {.Question = "Which isotope of Uranium is responsible for most fissile activity?", .AnswerA = "232", .AnswerB = "235", .AnswerC = "238", .AnswerD = "239", .Correct = "B"},
        New QuestionsData With {.Question = "Which of these elements is NOT magnetic?", .AnswerA = "Aluminum", .AnswerB = "Cobalt", .AnswerC = "Iron", .AnswerD = "Nickel", .Correct = "A"},
        New QuestionsData With {.Question = "Which of these elements has the larger atomic mass?", .AnswerA = "Aluminum", .AnswerB = "Lead", .AnswerC = "Iron", .AnswerD = "Titanium", .Correct = "B"},
        New QuestionsData With {.Question = "Which of these elements has the larger atomic mass?", .AnswerA = "Argon", .AnswerB = "Krypton", .AnswerC = "Radon", .AnswerD = "Xenon", .Correct = "C"},
        New QuestionsData With {.Question = "Who has more caps for england rugby?", .AnswerA = "Ben Youngs", .AnswerB = "George Ford", .AnswerC = "Mako Vunipola", .AnswerD = "Owen Farrel", .Correct = "A"},
        New QuestionsData With {.Question = "After Debut for Worcester, how many premiership clubs will chris Ashton have played for?", .AnswerA = "3", .AnswerB = "4", .AnswerC = "5", .AnswerD = "6", .Correct = "C"},
        New QuestionsData With {.Question = "Which England Footballer has more caps?", .AnswerA = "Eric Dier", .AnswerB = "Harry Kane", .AnswerC = "Joe Hart", .AnswerD = "Raheem Sterling", .Correct = "C"},
        New QuestionsData With {.Question = "Which George Ezra song was more recent?", .AnswerA = "Budapest", .AnswerB = "Barcelona", .AnswerC = "Listen to the Man", .AnswerD = "Shotgun", .Correct = "D"},
        New QuestionsData With {.Question = "Before becoming an actor, Jason Statham represented England in what sport?", .AnswerA = "Boxing", .AnswerB = "Diving", .AnswerC = "Horse Riding", .AnswerD = "Rugby", .Correct = "B"},
        New QuestionsData With {.Question = "Which of these is NOT an Avicii Album?", .AnswerA = "True ", .AnswerB = "Stories", .AnswerC = "Tim", .AnswerD = "The Nights", .Correct = "D"},
        New QuestionsData With {.Question = "In March 2020 which country became the first to 100k coronavirus cases?", .AnswerA = "China", .AnswerB = "Italy", .AnswerC = "Spain", .AnswerD = "USA", .Correct = "D"},
        New QuestionsData With {.Question = "What was the name of Charles Darwin’s ship?", .AnswerA = "Beagle", .AnswerB = "Entrepid", .AnswerC = "Enterprise", .AnswerD = "Golden Hind", .Correct = "A"},
        New QuestionsData With {.Question = "In Which country do you find Lemurs", .AnswerA = "Australia", .AnswerB = "Congo", .AnswerC = "India", .AnswerD = "Madagascar", .Correct = "D"},
        New QuestionsData With {.Question = "What is the largest single human bone?", .AnswerA = "Ulner", .AnswerB = "Radius", .AnswerC = "Femur", .AnswerD = "Stamen", .Correct = "C"},
        New QuestionsData With {.Question = "What animal goes ‘squitt’ in Italian?", .AnswerA = "Squid", .AnswerB = "Bear", .AnswerC = "Mouse", .AnswerD = "Snake", .Correct = "C"},
        New QuestionsData With {.Question = " In Sweden, what animal says ‘Vou Vou’?", .AnswerA = "Mouse", .AnswerB = "Dog", .AnswerC = "Cat", .AnswerD = "Bee", .Correct = "B"},
        New QuestionsData With {.Question = "How many football world cups have North Korea played at?", .AnswerA = "0", .AnswerB = "2", .AnswerC = "4", .AnswerD = "6", .Correct = "B"},
        New QuestionsData With {.Question = "How many football world cups have Wales played at?", .AnswerA = "0", .AnswerB = "1", .AnswerC = "2", .AnswerD = "3", .Correct = "B"},
        New QuestionsData With {.Question = "Who won the first European football championship in 1960?", .AnswerA = "Italy", .AnswerB = "Spain", .AnswerC = "USSR", .AnswerD = "Yugoslavia", .Correct = "C"},
        New QuestionsData With {.Question = "During which battle against the British did Napoleon Bonaparte first rise to prominence?", .AnswerA = "Brussels", .AnswerB = "Paris", .AnswerC = "Toulon", .AnswerD = "Waterloo", .Correct = "C"},
        New QuestionsData With {.Question = "Who was the second Roman Emperor?", .AnswerA = "Augustus", .AnswerB = "Claudius", .AnswerC = "Caligula", .AnswerD = "Tiberius", .Correct = "D"},
        New QuestionsData With {.Question = "Who was the First English Monarch of the House of Stewart?", .AnswerA = "Charles I", .AnswerB = "Edward VI", .AnswerC = "Elizabeth II", .AnswerD = "James I", .Correct = "D"},
        New QuestionsData With {.Question = "What Operation was the WW2 allied invasion of Sicily?", .AnswerA = "Barbarossa", .AnswerB = "Husky", .AnswerC = "Overlord", .AnswerD = "Sealion", .Correct = "B"},
        New QuestionsData With {.Question = "Which of these countries was the most recent entrant to NATO?", .AnswerA = "Albania", .AnswerB = "Croatia", .AnswerC = "Montenegro", .AnswerD = "North Macedonia", .Correct = "D"},
        New QuestionsData With {.Question = "The main Stock Echange of Switzerland is the what?", .AnswerA = "THREE Swiss", .AnswerB = "FOUR Swiss", .AnswerC = "FIVE Swiss", .AnswerD = "SIX Swiss", .Correct = "D"},
        New QuestionsData With {.Question = "Which of these stock markets has the larger market cap?", .AnswerA = "Shanghai", .AnswerB = "Japan", .AnswerC = "Bombay", .AnswerD = "London", .Correct = "B"},
        New QuestionsData With {.Question = "JET is a UK stock ticker for which company?", .AnswerA = "Just Eat Takeaway", .AnswerB = "Jet Airways", .AnswerC = "Net Jets", .AnswerD = "James Emerson Tech", .Correct = "A"},
        New QuestionsData With {.Question = "Approx how many years ago was stonehenge built?", .AnswerA = "3000", .AnswerB = "5000", .AnswerC = "7000", .AnswerD = "10000", .Correct = "B"},
        New QuestionsData With {.Question = "When did the french revolution begin?", .AnswerA = "1719", .AnswerB = "1739", .AnswerC = "1769", .AnswerD = "1789", .Correct = "D"},
        New QuestionsData With {.Question = "What country did king Cnut come from?", .AnswerA = "Denmark", .AnswerB = "Finland", .AnswerC = "Sweden", .AnswerD = "Norway", .Correct = "A"},
        New QuestionsData With {.Question = "Who is the only British Prime Minister to be assassinated?", .AnswerA = "Henry Addington", .AnswerB = "Spencer Percival", .AnswerC = "Neville Chamberlain", .AnswerD = "The Duke of Portland", .Correct = "B"},
        New QuestionsData With {.Question = "Where did the ZoroAstrian Religion originate?", .AnswerA = "South America", .AnswerB = "Egypt", .AnswerC = "Persia", .AnswerD = "India", .Correct = "C"},
        New QuestionsData With {.Question = " What does a dendrochronologist use to establish dates?", .AnswerA = "Carbon Isotopes", .AnswerB = "Ice Cores", .AnswerC = "Solar Eclipses", .AnswerD = "Tree Rings", .Correct = "D"},
        New QuestionsData With {.Question = "Which of the following was NOT invented in China", .AnswerA = "Paper Money", .AnswerB = "Silk", .AnswerC = "Concrete ", .AnswerD = "Gunpowder", .Correct = "C"},
        New QuestionsData With {.Question = "Which was the second country after the USA to get nuclear weapons?", .AnswerA = "China", .AnswerB = "France", .AnswerC = "UK", .AnswerD = "USSR", .Correct = "D"},
        New QuestionsData With {.Question = "Which of these countries operates an aircraft carrier currently?", .AnswerA = "Argentina", .AnswerB = "Australia", .AnswerC = "Germany", .AnswerD = "Thailand", .Correct = "D"},
        New QuestionsData With {.Question = "The Latest class of US Navy Aircraft carriers are called the?", .AnswerA = "Enterprise", .AnswerB = "Nimitz", .AnswerC = "Gerald R. Ford", .AnswerD = "Kitty Hawk", .Correct = "C"},
        New QuestionsData With {.Question = "The latest class of Royal Navy Destroyers is called what?", .AnswerA = "Daring", .AnswerB = "Dauntless", .AnswerC = "Diamond", .AnswerD = "Dragon", .Correct = "A"},
        New QuestionsData With {.Question = "What is the leading cause of death in India", .AnswerA = "Road Accidents", .AnswerB = "Malaria", .AnswerC = "Yellow Fever", .AnswerD = "Heart Disease", .Correct = "D"},
        New QuestionsData With {.Question = "The Rugby World Cup 1995 was won by who?", .AnswerA = "New Zealand", .AnswerB = "South Africa", .AnswerC = "Australia", .AnswerD = "France", .Correct = "B"},
        New QuestionsData With {.Question = "What is the leading cause of death in the USA", .AnswerA = "Homicide", .AnswerB = "Heart Disease", .AnswerC = "Cancer", .AnswerD = "Stroke", .Correct = "B"},
        New QuestionsData With {.Question = "Which country has a larger population?", .AnswerA = "Bangladesh", .AnswerB = "Brazil", .AnswerC = "Nigeria", .AnswerD = "Pakistan", .Correct = "D"},
        New QuestionsData With {.Question = "Which country has a larger population?", .AnswerA = "Egypt", .AnswerB = "France", .AnswerC = "Kenya", .AnswerD = "UK", .Correct = "A"},
        New QuestionsData With {.Question = "Which country has a larger population?", .AnswerA = "Belgium", .AnswerB = "Netherlands", .AnswerC = "North Korea", .AnswerD = "Sri Lanka", .Correct = "C"},
        New QuestionsData With {.Question = "Which country joined the EU earliest?", .AnswerA = "Denmark", .AnswerB = "Finland", .AnswerC = "Spain", .AnswerD = "Portugal", .Correct = "A"},
        New QuestionsData With {.Question = "Which is the last (most recent) country to join the EU?", .AnswerA = "Bosnia", .AnswerB = "Croatia", .AnswerC = "Hungary", .AnswerD = "Romania", .Correct = "B"},
        New QuestionsData With {.Question = "Which of these diseases is not caused by a Virus", .AnswerA = "Cholera", .AnswerB = "Herpes", .AnswerC = "Influenza", .AnswerD = "HIV", .Correct = "A"},
        New QuestionsData With {.Question = "Which of these diseases is not caused by a Bacterium", .AnswerA = "Bubonic Plague", .AnswerB = "Leprosy", .AnswerC = "Malaria", .AnswerD = "Tuberculosis", .Correct = "C"},
        New QuestionsData With {.Question = "Which country is more forrested by Percentage area?", .AnswerA = "France", .AnswerB = "Germany", .AnswerC = "Netherlands", .AnswerD = "United Kingdom", .Correct = "A"},
        New QuestionsData With {.Question = "Which country is more forrested by Percentage area?", .AnswerA = "Brazil", .AnswerB = "Canada", .AnswerC = "Mexico", .AnswerD = "USA", .Correct = "A"}
    }

    ''' <summary>
    ''' True from Load until the start button is pressed. While it is set, AnswerQuestion and
    ''' ImplimentBuff ignore clicks, so nothing changes before Timer1 runs.
    ''' </summary>
    Public Buttonslocked As Boolean

    ''' <summary>
    ''' Order matters here: InitialiseData must run before PickFirstInfectionZone and the tooltip
    ''' loop, since both read Continents entries that are Nothing until then.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Buttonslocked = True

        ' VirusName is set outside this form; when it was never set the virus gets a fixed
        ' fallback name, which then appears in every message box.
        If Not IsNothing(VirusName) Then
            Virus.Name = VirusName
        Else
            Virus.Name = "Idiot who cant follow instructions"
        End If
        ' Starting virus parameters; buffs and mutations later scale these in place, so these are
        ' the baseline for each new game. With R0 0.22, IFR 0.01 and recovery 0.05, an established
        ' zone's cases change each tick by roughly R0 times its fear factor, less 5% recovered,
        ' less deaths.
        Virus.BasicR0 = 0.22
        Virus.BasicIFR = 0.01
        Virus.LockdownEffectiveness = 3
        Virus.BasicRecoveryRate = 0.05
        Virus.FearFactorCoefficient = 0.19
        Virus.VacccineCoefficient = 1
        Virus.Displaytype = "CasesProportional"
        ' 700 simulated ticks; Timer1_Tick ends the game on the first tick that finds this below
        ' 1.
        Virus.TicksRemaining = 700
        ' Only a starting value; GenerateQuestion overwrites it with a random index two lines
        ' below.
        Virus.QuestionIndexCurrent = 0
        InitialiseData()
        GenerateQuestion()

        ' Seeds exactly one zone with a single case before the first display update, so the map
        ' already shows where the outbreak starts.
        PickFirstInfectionZone()
        UpdateVirusDisplay()

        ' These coefficient tooltips last only until the first UpdateInfectionDisplays call, which
        ' replaces each map button's tooltip with live counts. In practice they are what the
        ' player reads before pressing start.
        For TooltipsCounter = 0 To Continents.Length - 1
            ' Map buttons are found by "Button" plus the zone name with spaces removed, e.g.
            ' "ButtonNorthAmerica". Find returns an empty array if no such control exists, and
            ' indexing (0) then throws.
            Dim CTl = Controls.Find("Button" + Continents(TooltipsCounter).Name.Replace(" ", ""), True)(0)
            ToolTip1.SetToolTip(CTl, "Mortality Coefficient " + CStr(Continents(TooltipsCounter).StatMortalityCoefficient) + vbCrLf + "Lockdown Coefficient " + CStr(Continents(TooltipsCounter).StatLockdownEffectivenessCoefficient) + vbCrLf + "Movement Coefficient " + CStr(Continents(TooltipsCounter).StatMovementCoefficient) + vbCrLf + "Vaccine Production Coefficient " + CStr(Continents(TooltipsCounter).StatVaccineProductionCoefficient))

        Next

    End Sub

    ''' <summary>
    ''' One game step per timer interval, in this order: end check, simulation, totals and map,
    ''' question cooldown, buff buttons, then parameter labels.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        'Test If Game is finished
        If Virus.TicksRemaining < 1 Then
            ' Stopping the timer first keeps further ticks from firing while Endgame swaps forms.
            Timer1.Stop()
            Endgame()
            Exit Sub
        End If

        ' The decrement comes after the end test. A start value of 700 therefore gives 700
        ' simulated ticks, and the 701st tick ends the game.
        Virus.TicksRemaining -= 1
        'Update Each zones Population
        UpdateInfectionsData()
        'Update global Infections data Display
        UpdateInfectionDisplays()
        'Implement Question Cooldown
        If Virus.QuestionNext Then
            ' AnswerQuestion sets the cooldown to 2, so the next question appears on the second
            ' tick after an answer. During that gap QuestionNext stays True and AnswerQuestion
            ' ignores clicks.
            Virus.QuestionCooldown -= 1
            If Virus.QuestionCooldown = 0 Then
                GenerateQuestion()
                ' Cleared after GenerateQuestion, so answering reopens only once the new question
                ' is on screen.
                Virus.QuestionNext = False
            End If

        End If
        ' The buff buttons are shown again on every tick while any buff is unspent; ImplimentBuff
        ' hides them when the count falls to 0.
        If Not Virus.ScoringBuffsAvailable = 0 Then
            ButtonBuffLockdown.Show()
            ButtonBuffVaccine.Show()
            ButtonBuffIFR.Show()
            ButtonBuffR0.Show()
            ButtonBuffPropaganda.Show()

        End If
        LabelBuffsNum.Text = "Buffs: " + CStr(Virus.ScoringBuffsAvailable)
        ' Labels are refreshed last, so buffs and mutations applied since the previous tick show
        ' here.
        UpdateVirusDisplay()
    End Sub

    ''' <summary>
    ''' Advances each zone by one tick. Per zone: vaccination once a vaccine exists, the lockdown
    ''' countdown, then, for zones with cases, either fixed early growth or the full model of
    ''' export, deaths, fear factor, new infections and recoveries. Zones are processed in array
    ''' order. A zone seeded by import during this loop also gets its first +2 in the same pass if
    ''' its index is higher than the current one.
    ''' </summary>
    Private Sub UpdateInfectionsData()
        ' Reused for each zone, and always reassigned before being read in the model branch.
        Dim DeltaDead As Long = 0
        Dim DeltaInfected As Long = 0
        Dim RatePropogation As Double = 0
        For ContinentsCounter = 0 To Continents.Length - 1
            ' Exact equality works because AnswerQuestion clamps progress at 1 with Math.Min.
            ' Production accumulates across ticks, so vaccinations speed up every tick. Europe
            ' adds about 747,636,026 / 75000 × 3 ≈ 29,905 to its per-tick production each tick,
            ' giving about 29,905 doses on the first tick, 59,810 on the second, and so on.
            If Virus.VaccineProgress = 1 Then
                'Add Current Vaccine Production
                Continents(ContinentsCounter).CurrentVaccinationProduction += (Continents(ContinentsCounter).CurrentPopulation / 75000) * Continents(ContinentsCounter).StatVaccineProductionCoefficient * Virus.VacccineCoefficient
                ' Production per tick is capped at 100,000,000; the vaccinated count is capped
                ' separately at the current population on the next line.
                Continents(ContinentsCounter).CurrentVaccinationProduction = Math.Min(Continents(ContinentsCounter).CurrentVaccinationProduction, 1 * 10 ^ 8)
                'Vaccinate as many people as posable
                Continents(ContinentsCounter).CurrentVaccinated = Math.Min(Continents(ContinentsCounter).CurrentVaccinated + Continents(ContinentsCounter).CurrentVaccinationProduction, Continents(ContinentsCounter).CurrentPopulation)

            End If

            'Decrement Lockdown timer if required
            If Continents(ContinentsCounter).CurrentIsLockedDown Then
                ' Lockdowns are set by the lockdown buff, and this countdown runs even in zones
                ' with no cases.
                Continents(ContinentsCounter).CurrentLockDownTimer -= 1
                If Continents(ContinentsCounter).CurrentLockDownTimer = 0 Then
                    ' The zone leaves lockdown on the tick its countdown reaches 0.
                    Continents(ContinentsCounter).CurrentIsLockedDown = False
                End If
            End If


            ' Vaccination and lockdown above still run for zones with no cases; only this block is
            ' skipped. A zone leaves zero only when the import loop below picks it.
            If Not Continents(ContinentsCounter).CurrentInfected = 0 Then
                'If the top level data  is 0 then the virus has no chance of spreading there again
                If Continents(ContinentsCounter).CurrentInfected < 10 Then
                    ' Below 10 cases the model is bypassed and the zone gains a flat 2 per tick. A
                    ' seeded zone goes 1, 3, 5, 7, 9, 11 and enters the full model on the sixth
                    ' tick.
                    Continents(ContinentsCounter).CurrentInfected += 2
                Else

                    ' The export test draws RndLocal between 0 and 1/StatMovementCoefficient and
                    ' exports a case when the draw falls below the zone's infected share. Higher
                    ' movement and more cases both raise the chance: Europe (movement 3) at 1%
                    ' infected exports when Rnd() < 0.03, on about 3% of ticks.
                    Dim RndLocal As Single = Rnd() / Continents(ContinentsCounter).StatMovementCoefficient 'Variability in rate travel between continents based on the size of that continent
                    Dim RatioInfected As Single = Continents(ContinentsCounter).CurrentInfected / Continents(ContinentsCounter).CurrentPopulation
                    If Continents(ContinentsCounter).CurrentIsLockedDown Then
                        ' Lockdown stretches the draw by the zone's lockdown coefficient times the
                        ' global one. Europe at 2 × 3 = 6 draws between 0 and 2, so at 1% infected
                        ' it exports only when Rnd() < 0.005.
                        RndLocal = RndLocal * Continents(ContinentsCounter).StatLockdownEffectivenessCoefficient * Virus.LockdownEffectiveness
                    End If
                    If RndLocal < RatioInfected Then 'Spreads in proportion to Infection rates this zone
                        ' A fresh draw picks the destination from the cumulative
                        ' StatSelectionProbability table. The loop takes the first zone whose
                        ' value exceeds the draw and that has no cases. If that slot is already
                        ' infected it falls through to the next uninfected zone above it, and if
                        ' none is left nothing spreads. A draw of 0.3 picks Africa (0.3936), or
                        ' Madagascar if Africa is infected.
                        Dim NewInfectedRND As Single = Rnd()
                        For ImportationCounter = 0 To Continents.Length - 1 ' ImportationCounter is used to repatriate empty Continents
                            'Its the first one anyway so if its empty - go to it, if its full go on to look again until we find an empty one
                            If Continents(ImportationCounter).StatSelectionProbability > NewInfectedRND AndAlso Continents(ImportationCounter).CurrentInfected = 0 Then
                                ' An imported zone starts at one case and then follows the +2
                                ' early growth above.
                                Continents(ImportationCounter).CurrentInfected = 1 'Move the infections
                                ' MessageBox.Show runs its own message loop, so Timer1 is
                                ' stopped while this box is open; otherwise more ticks would
                                ' run inside this one before it returns.
                                Timer1.Stop()
                                MessageBox.Show(Virus.Name + " has spread to " + Continents(ImportationCounter).Name + "!")
                                Timer1.Start()
                                ' Exit For limits each exporting zone to one new zone per tick.
                                Exit For
                            End If
                        Next
                    End If
                    'Update Data
                    DeltaDead = Math.Max(Math.Round(Continents(ContinentsCounter).CurrentInfected * Virus.BasicIFR * Continents(ContinentsCounter).StatMortalityCoefficient), 0)
                    Continents(ContinentsCounter).CurrentDead += DeltaDead
                    ' The dead leave the living population, so every later ratio in this tick and
                    ' the next uses the reduced figure. The deaths view measures against
                    ' StartingPopulation instead.
                    Continents(ContinentsCounter).CurrentPopulation -= DeltaDead
                    ' The fear factor is 1 minus the infected share raised to
                    ' FearFactorCoefficient, rounded to 5 places, and it falls as a zone fills up.
                    ' At 0.19, a share of 0.0001 gives about 0.826 and a share of 0.01 about
                    ' 0.583; it reaches 0 when everyone is infected.
                    Continents(ContinentsCounter).StatFearFactor = Math.Round((1 - ((Continents(ContinentsCounter).CurrentInfected / Continents(ContinentsCounter).CurrentPopulation) ^ Virus.FearFactorCoefficient)), 5)
                    ' The growth rate per case is R0 times the fear factor times the unvaccinated
                    ' share. In the 10,000-case Europe example the fear factor is about 0.881,
                    ' giving a rate near 0.194 with no vaccinations.
                    RatePropogation = Virus.BasicR0 * Continents(ContinentsCounter).StatFearFactor * (1 - (Continents(ContinentsCounter).CurrentVaccinated / Continents(ContinentsCounter).CurrentPopulation))
                    If Continents(ContinentsCounter).CurrentIsLockedDown Then
                        ' Lockdown divides the rate by the global coefficient times the zone's
                        ' own, so Europe's 0.194 becomes about 0.032 at 3 × 2. A zone coefficient
                        ' below 1 weakens this: North America at 0.5 divides by only 1.5.
                        RatePropogation /= (Virus.LockdownEffectiveness * Continents(ContinentsCounter).StatLockdownEffectivenessCoefficient)
                    End If

                    ' New infections are rounded and floored at 0; in the running example 10,000 ×
                    ' 0.1939 gives 1,939.
                    DeltaInfected = Math.Max(Math.Round(Continents(ContinentsCounter).CurrentInfected * RatePropogation), 0)

                    ' Recoveries leave the infected count but stay in CurrentPopulation, so they
                    ' count as healthy in the totals. Worked through: 10,000 − 500 recovered +
                    ' 1,939 new − 300 dead leaves 11,139 cases in Europe after one tick.
                    Continents(ContinentsCounter).CurrentInfected -= Math.Round(Continents(ContinentsCounter).CurrentInfected * Virus.BasicRecoveryRate)
                    ' Deaths come off the infected count here as well as off the population above.
                    Continents(ContinentsCounter).CurrentInfected += (DeltaInfected - DeltaDead)
                End If

            End If
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the global totals from scratch and redraws every map button. It is called each tick
    ''' and whenever the display mode or lockdown checkbox changes, and it reads zone data without
    ''' changing it.
    ''' </summary>
    Private Sub UpdateInfectionDisplays()
        ' Reset before summing, because the totals are recomputed on each call rather than
        ' accumulated.
        Virus.GlobalDead = 0
        Virus.GlobalInfected = 0
        Virus.GlobalHealthy = 0
        Virus.GlobalVaccinated = 0
        For ContinentsCounter = 0 To Continents.Length - 1
            Virus.GlobalDead += Continents(ContinentsCounter).CurrentDead
            Virus.GlobalInfected += Continents(ContinentsCounter).CurrentInfected
            Virus.GlobalVaccinated += Continents(ContinentsCounter).CurrentVaccinated
            ' Healthy means living and not currently infected, so it includes recovered and
            ' vaccinated people.
            Virus.GlobalHealthy += (Continents(ContinentsCounter).CurrentPopulation - Continents(ContinentsCounter).CurrentInfected)
            Dim CTl = Controls.Find("Button" + Continents(ContinentsCounter).Name.Replace(" ", ""), True)(0)
            ' Replaces the coefficient tooltip set in Load with live numbers, formatted with
            ' thousands separators by "N0".
            ToolTip1.SetToolTip(CTl, "Vaccinated " + Continents(ContinentsCounter).CurrentVaccinated.ToString("N0") + vbCrLf + "Current Population " + Continents(ContinentsCounter).CurrentPopulation.ToString("N0") + vbCrLf + "Infected " + Continents(ContinentsCounter).CurrentInfected.ToString("N0") + vbCrLf + "Dead " + Continents(ContinentsCounter).CurrentDead.ToString("N0"))

        Next
        TextBoxNumberDead.Text = Virus.GlobalDead.ToString("N0")
        TextBoxNumberInfected.Text = Virus.GlobalInfected.ToString("N0")
        TextBoxNumberHealthy.Text = Virus.GlobalHealthy.ToString("N0")
        TextBoxNumberVaccinated.Text = Virus.GlobalVaccinated.ToString("N0")
        ' VaccineProgress runs from 0 to 1 in steps of 0.025 × VacccineCoefficient and is shown
        ' here as 0 to 100.
        ProgressBar1.Value = 100 * Virus.VaccineProgress
        'update display
        If Virus.Displaytype = "CasesProportional" Then
            For ContinentsCounter = 0 To Continents.Length - 1
                ' The fifth root spreads tiny shares across the colour range. A share of 0.00001
                ' gives 0.1 (red 20, green 144), 0.001 gives about 0.25, and a share of 1 gives
                ' pure red 200.
                Dim Proportion As Double = Math.Min((Continents(ContinentsCounter).CurrentInfected / Continents(ContinentsCounter).CurrentPopulation) ^ 0.2, 1)
                Dim Ctl = Controls.Find("Button" + Continents(ContinentsCounter).Name.Replace(" ", ""), True)(0)
                ' Proportion is at most 1, so red stays at or below 200 and green at or below 160,
                ' within FromArgb's 0 to 255 limit.
                Ctl.BackColor = Color.FromArgb(Proportion * 200, (1 - Proportion) * 160, 0)

            Next
        ElseIf Virus.Displaytype = "CasesAny" Then
            For ContinentsCounter = 0 To Continents.Length - 1
                Dim Proportion As Double = 0
                ' Any case at all paints the zone full red; zero cases paint it green (0, 160, 0).
                If Continents(ContinentsCounter).CurrentInfected = 0 Then
                    Proportion = 0
                Else
                    Proportion = 1
                End If
                Dim Ctl = Controls.Find("Button" + Continents(ContinentsCounter).Name.Replace(" ", ""), True)(0)
                Ctl.BackColor = Color.FromArgb(Proportion * 200, (1 - Proportion) * 160, 0)

            Next
        ElseIf Virus.Displaytype = "DeathsProportional" Then
            For ContinentsCounter = 0 To Continents.Length - 1
                ' Deaths are measured against StartingPopulation because CurrentPopulation shrinks
                ' with each death.
                Dim Proportion As Double = Math.Min((Continents(ContinentsCounter).CurrentDead / Continents(ContinentsCounter).StartingPopulation) ^ 0.2, 1)
                Dim Ctl = Controls.Find("Button" + Continents(ContinentsCounter).Name.Replace(" ", ""), True)(0)
                Ctl.BackColor = Color.FromArgb(Proportion * 200, (1 - Proportion) * 160, 0)

            Next
        ElseIf Virus.Displaytype = "VaccinesProportional" Then
            For ContinentsCounter = 0 To Continents.Length - 1
                ' The vaccinated share uses a red-to-blue scale: an unvaccinated zone is dark red
                ' (160, 0, 0) and a fully vaccinated one blue (0, 0, 200).
                Dim Proportion As Double = Math.Min((Continents(ContinentsCounter).CurrentVaccinated / Continents(ContinentsCounter).CurrentPopulation) ^ 0.2, 1)
                Dim Ctl = Controls.Find("Button" + Continents(ContinentsCounter).Name.Replace(" ", ""), True)(0)
                Ctl.BackColor = Color.FromArgb((1 - Proportion) * 160, 0, Proportion * 200)

            Next

        End If
        ' With the checkbox on, locked-down zones get a red border. With it off, every border
        ' returns to black, and CheckBox1_CheckedChanged redraws at once on each toggle.
        If CheckBox1.Checked Then
            For ContinentsCounter = 0 To Continents.Length - 1
                ' FlatAppearance is a Button member, hence the cast; a control with this name that
                ' is not a Button would throw here.
                Dim Ctl As Button = CType(Controls.Find("Button" + Continents(ContinentsCounter).Name.Replace(" ", ""), True)(0), Button)
                If Continents(ContinentsCounter).CurrentIsLockedDown Then
                    Ctl.FlatAppearance.BorderColor = Color.Red
                Else
                    Ctl.FlatAppearance.BorderColor = Color.Black
                End If

            Next
        Else
            'Clear border status info
            For ContinentsCounter = 0 To Continents.Length - 1
                Dim Ctl As Button = CType(Controls.Find("Button" + Continents(ContinentsCounter).Name.Replace(" ", ""), True)(0), Button)
                Ctl.FlatAppearance.BorderColor = Color.Black

            Next
        End If

    End Sub
    ''' <summary>
    ''' Creates the twelve zone records and fills in their fixed statistics. It runs once from Load,
    ''' before anything reads Continents.
    ''' </summary>
    Private Sub InitialiseData()
        ' Adding a zone needs a map button and a new slot in the cumulative probability table.
        For datacounter = 0 To Continents.Length - 1
            ' Each slot must be created before its fields are set, since the array starts with
            ' Nothing entries.
            Continents(datacounter) = New GeographyData
        Next
        'Europe
        Continents(0).Name = "Europe"
        Continents(0).StartingPopulation = 747636026
        Continents(0).StatMortalityCoefficient = 3
        Continents(0).StatLockdownEffectivenessCoefficient = 2
        Continents(0).StatMovementCoefficient = 3
        Continents(0).StatVaccineProductionCoefficient = 3
        ' StatSelectionProbability is a cumulative table that rises across the indices and ends at
        ' 1 for Middle East. A zone's chance of being the first one seeded is the gap between its
        ' value and the previous entry: Europe's slot is 0 to 0.0954, Madagascar's is about 0.0034
        ' wide and Greenland's only about 0.000007. Changing one value also shifts the slot of the
        ' next zone.
        Continents(0).StatSelectionProbability = 0.09539726

        'NorthAmerica
        Continents(1).Name = "North America"
        Continents(1).StartingPopulation = 368869647
        Continents(1).StatMortalityCoefficient = 2.5
        Continents(1).StatLockdownEffectivenessCoefficient = 0.5
        Continents(1).StatMovementCoefficient = 4
        Continents(1).StatVaccineProductionCoefficient = 3
        Continents(1).StatSelectionProbability = 0.14246447
        'SouthAmerica
        Continents(2).Name = "South America"
        Continents(2).StartingPopulation = 653962331
        Continents(2).StatMortalityCoefficient = 1.5
        Continents(2).StatLockdownEffectivenessCoefficient = 1
        Continents(2).StatMovementCoefficient = 2
        Continents(2).StatVaccineProductionCoefficient = 0.5
        Continents(2).StatSelectionProbability = 0.2259091
        'Africa
        Continents(3).Name = "Africa"
        Continents(3).StartingPopulation = 1313898147
        Continents(3).StatMortalityCoefficient = 0.75
        Continents(3).StatLockdownEffectivenessCoefficient = 1
        Continents(3).StatMovementCoefficient = 0.4
        Continents(3).StatVaccineProductionCoefficient = 0.09
        Continents(3).StatSelectionProbability = 0.39356056
        'Madagascar
        Continents(4).Name = "Madagascar"
        Continents(4).StartingPopulation = 26700000
        Continents(4).StatMortalityCoefficient = 1.0
        Continents(4).StatLockdownEffectivenessCoefficient = 1
        Continents(4).StatMovementCoefficient = 2
        Continents(4).StatVaccineProductionCoefficient = 0.001
        Continents(4).StatSelectionProbability = 0.39696744

        'Central Asia
        Continents(5).Name = "Central Asia"
        Continents(5).StartingPopulation = 506148000
        Continents(5).StatMortalityCoefficient = 1.5
        Continents(5).StatLockdownEffectivenessCoefficient = 3
        Continents(5).StatMovementCoefficient = 0.5
        Continents(5).StatVaccineProductionCoefficient = 0.2
        Continents(5).StatSelectionProbability = 0.4615512
        'India
        Continents(6).Name = "India"
        Continents(6).StartingPopulation = 1324009090
        Continents(6).StatMortalityCoefficient = 0.75
        Continents(6).StatLockdownEffectivenessCoefficient = 0.5
        Continents(6).StatMovementCoefficient = 1.5
        Continents(6).StatVaccineProductionCoefficient = 2
        Continents(6).StatSelectionProbability = 0.6304928
        'China
        Continents(7).Name = "China"
        Continents(7).StartingPopulation = 1590531730
        Continents(7).StatMortalityCoefficient = 1.5
        Continents(7).StatLockdownEffectivenessCoefficient = 3
        Continents(7).StatMovementCoefficient = 2
        Continents(7).StatVaccineProductionCoefficient = 0.5
        Continents(7).StatSelectionProbability = 0.8334423
        'Far East
        Continents(8).Name = "Far East"
        Continents(8).StartingPopulation = 851592471
        Continents(8).StatMortalityCoefficient = 1
        Continents(8).StatLockdownEffectivenessCoefficient = 2
        Continents(8).StatMovementCoefficient = 1
        Continents(8).StatVaccineProductionCoefficient = 0.2
        Continents(8).StatSelectionProbability = 0.9421042
        'Australasia
        Continents(9).Name = "Australasia"
        Continents(9).StartingPopulation = 42677813
        Continents(9).StatMortalityCoefficient = 3
        Continents(9).StatLockdownEffectivenessCoefficient = 5
        Continents(9).StatMovementCoefficient = 2
        Continents(9).StatVaccineProductionCoefficient = 1.5
        Continents(9).StatSelectionProbability = 0.9475499
        'Greenland
        Continents(10).Name = "Greenland"
        Continents(10).StartingPopulation = 56000
        Continents(10).StatMortalityCoefficient = 1
        Continents(10).StatLockdownEffectivenessCoefficient = 1
        Continents(10).StatMovementCoefficient = 1
        Continents(10).StatVaccineProductionCoefficient = 0.1
        Continents(10).StatSelectionProbability = 0.94755703
        'Middle East
        Continents(11).Name = "Middle East"
        Continents(11).StartingPopulation = 411000000
        Continents(11).StatMortalityCoefficient = 1.5
        Continents(11).StatLockdownEffectivenessCoefficient = 1
        Continents(11).StatMovementCoefficient = 1
        Continents(11).StatVaccineProductionCoefficient = 1
        ' The final 1 means any Rnd() draw, which is always below 1, matches some zone.
        Continents(11).StatSelectionProbability = 1

        For datacounter = 0 To Continents.Length - 1
            ' Current population starts equal to the starting figure and only falls as deaths are
            ' subtracted.
            Continents(datacounter).CurrentPopulation = Continents(datacounter).StartingPopulation
        Next
    End Sub

    ''' <summary>
    ''' Each display button sets Displaytype, highlights itself in white and greys the other three.
    ''' It then redraws at once instead of waiting for the next tick.
    ''' </summary>
    Private Sub ButtonDisplayCasesProp_Click(sender As Object, e As EventArgs) Handles ButtonDisplayCasesProp.Click
        Virus.Displaytype = "CasesProportional"
        ButtonDisplayCasesAny.BackColor = Color.Gray
        ButtonDisplayCasesProp.BackColor = Color.White
        ButtonDisplayDeathsProp.BackColor = Color.Gray
        ButtonDisplayVaccProp.BackColor = Color.Gray
        UpdateInfectionDisplays()
    End Sub

    Private Sub ButtonDisplayDeathsProp_Click(sender As Object, e As EventArgs) Handles ButtonDisplayDeathsProp.Click
        Virus.Displaytype = "DeathsProportional"
        ButtonDisplayCasesAny.BackColor = Color.Gray
        ButtonDisplayCasesProp.BackColor = Color.Gray
        ButtonDisplayDeathsProp.BackColor = Color.White
        ButtonDisplayVaccProp.BackColor = Color.Gray
        UpdateInfectionDisplays()
    End Sub

    Private Sub ButtonDisplayVaccProp_Click(sender As Object, e As EventArgs) Handles ButtonDisplayVaccProp.Click
        Virus.Displaytype = "VaccinesProportional"
        ButtonDisplayCasesAny.BackColor = Color.Gray
        ButtonDisplayCasesProp.BackColor = Color.Gray
        ButtonDisplayDeathsProp.BackColor = Color.Gray
        ButtonDisplayVaccProp.BackColor = Color.White
        UpdateInfectionDisplays()
    End Sub

    Private Sub ButtonDisplayCasesAny_Click(sender As Object, e As EventArgs) Handles ButtonDisplayCasesAny.Click
        Virus.Displaytype = "CasesAny"
        ButtonDisplayCasesAny.BackColor = Color.White
        ButtonDisplayCasesProp.BackColor = Color.Gray
        ButtonDisplayDeathsProp.BackColor = Color.Gray
        ButtonDisplayVaccProp.BackColor = Color.Gray
        UpdateInfectionDisplays()
    End Sub

    ''' <summary>
    ''' Redraws immediately, so lockdown borders appear or clear without waiting for a tick.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        UpdateInfectionDisplays()
    End Sub


    ''' <summary>
    ''' Each answer button passes its letter. AnswerQuestion compares it with the entry's Correct
    ''' field and also uses it to find the clicked button by name.
    ''' </summary>
    Private Sub ButtonQuestionA_Click(sender As Object, e As EventArgs) Handles ButtonQuestionA.Click
        AnswerQuestion("A")
    End Sub

    Private Sub ButtonQuestionB_Click(sender As Object, e As EventArgs) Handles ButtonQuestionB.Click
        AnswerQuestion("B")
    End Sub

    Private Sub ButtonQuestionC_Click(sender As Object, e As EventArgs) Handles ButtonQuestionC.Click
        AnswerQuestion("C")
    End Sub

    Private Sub ButtonQuestionD_Click(sender As Object, e As EventArgs) Handles ButtonQuestionD.Click
        AnswerQuestion("D")
    End Sub
    ''' <summary>
    ''' Scores the current question, then removes it and starts the two-tick cooldown. Input is
    ''' ignored before the game starts and while a cooldown is pending, so a question cannot be
    ''' answered twice.
    ''' </summary>
    Private Sub AnswerQuestion(_Answer As String)
        If Not Buttonslocked Then
            If Not Virus.QuestionNext Then
                'Update Score
                If Questions(Virus.QuestionIndexCurrent).Correct = _Answer Then
                    Virus.ScoringStreakRight += 1
                    Virus.ScoringTotalRight += 1
                    Virus.ScoringStreakWrong = 0
                    'Implement Vaccine Progress
                    Virus.VaccineProgress = Math.Min(Virus.VaccineProgress + 0.025 * Virus.VacccineCoefficient, 1)
                    ' VaccineisReady limits the announcement to one showing, even though progress
                    ' stays at 1 on later correct answers.
                    If Virus.VaccineProgress = 1 And Not Virus.VaccineisReady Then
                        MessageBox.Show("A vaccine for " + Virus.Name + " has now been found!!")
                        Virus.VaccineisReady = True
                    End If
                    ' Colours the clicked button; GenerateQuestion resets all four to Gainsboro
                    ' for the next question.
                    Controls.Find("ButtonQuestion" + _Answer, True)(0).BackColor = Color.LawnGreen
                Else
                    Virus.ScoringStreakRight = 0
                    Virus.ScoringTotalWrong += 1
                    Virus.ScoringStreakWrong += 1
                    Controls.Find("ButtonQuestion" + _Answer, True)(0).BackColor = Color.Salmon
                End If
                ' A buff is earned on every third consecutive right answer (3, 6, 9 …). A wrong
                ' answer resets the streak to 0, and the zero test stops a reset streak from
                ' counting as a multiple of 3.
                If Not Virus.ScoringStreakRight = 0 And Virus.ScoringStreakRight Mod 3 = 0 Then
                    Virus.ScoringBuffsAvailable += 1
                End If

                ' In the same way, a mutation roll happens on every second consecutive wrong
                ' answer (2, 4, 6 …), and a right answer resets the count.
                If Not Virus.ScoringStreakWrong = 0 And Virus.ScoringStreakWrong Mod 2 = 0 Then
                    'Every 2 wrong answers there is a chance of Mutation
                    Dim RndLocal As Single = Rnd()
                    If RndLocal < 0.25 Then
                        'first check 0.25
                        Virus.BasicIFR *= 1.25
                        MessageBox.Show(Virus.Name + " is becoming stronger, IFR increased to " + CStr(Virus.BasicIFR))

                    ElseIf RndLocal < 0.5 Then
                        Virus.BasicR0 *= 1.15
                        MessageBox.Show(Virus.Name + " is becoming stronger, R0 increased to " + CStr(Virus.BasicR0))

                    ElseIf RndLocal < 0.75 Then
                        Virus.BasicRecoveryRate *= 0.75
                        MessageBox.Show(Virus.Name + " is becoming stronger, recovery rate reduced to " + CStr(Virus.BasicRecoveryRate))
                    Else
                        Virus.VacccineCoefficient *= 0.75
                        MessageBox.Show(Virus.Name + " is becoming stronger, vaccine effectiveness coefficient reduced to " + CStr(Virus.VacccineCoefficient))

                    End If

                End If

                ' Removing the entry shifts later indices down. That has no effect on play,
                ' because GenerateQuestion picks a fresh index before the next answer is accepted.
                Questions.RemoveAt(Virus.QuestionIndexCurrent)
                Virus.QuestionNext = True
                ' Timer1_Tick counts this down and calls GenerateQuestion when it reaches 0.
                Virus.QuestionCooldown = 2
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stops once every entry has been answered and removed.
    ''' </summary>
    Private Sub GenerateQuestion()
        ' With the pool empty the answer buttons are hidden, so no further answers reach
        ' AnswerQuestion; the simulation keeps running until the ticks run out.
        If Questions.Count = 0 Then
            MessageBox.Show("You got through all the questions! sit back and wait!")
            ButtonQuestionA.Hide()
            ButtonQuestionB.Hide()
            ButtonQuestionC.Hide()
            ButtonQuestionD.Hide()
        Else
            ' Rnd() returns at least 0 and below 1, so the floor lands between 0 and Count − 1.
            ' With 50 entries left, a draw of 0.999 gives index 49.
            Virus.QuestionIndexCurrent = Math.Floor(Rnd() * Questions.Count)
            'reset
            ButtonQuestionA.BackColor = Color.Gainsboro
            ButtonQuestionB.BackColor = Color.Gainsboro
            ButtonQuestionC.BackColor = Color.Gainsboro
            ButtonQuestionD.BackColor = Color.Gainsboro
            'new Question
            ButtonQuestionA.Text = Questions(Virus.QuestionIndexCurrent).AnswerA
            ButtonQuestionB.Text = Questions(Virus.QuestionIndexCurrent).AnswerB
            ButtonQuestionC.Text = Questions(Virus.QuestionIndexCurrent).AnswerC
            ButtonQuestionD.Text = Questions(Virus.QuestionIndexCurrent).AnswerD
            RichTextBoxQuestion.Text = Questions(Virus.QuestionIndexCurrent).Question
            ' The tooltips repeat the full texts, so options too long for their buttons can still
            ' be read.
            ToolTip1.SetToolTip(ButtonQuestionA, Questions(Virus.QuestionIndexCurrent).AnswerA)
            ToolTip1.SetToolTip(ButtonQuestionB, Questions(Virus.QuestionIndexCurrent).AnswerB)
            ToolTip1.SetToolTip(ButtonQuestionC, Questions(Virus.QuestionIndexCurrent).AnswerC)
            ToolTip1.SetToolTip(ButtonQuestionD, Questions(Virus.QuestionIndexCurrent).AnswerD)
            ToolTip1.SetToolTip(RichTextBoxQuestion, Questions(Virus.QuestionIndexCurrent).Question)
        End If
    End Sub

    ''' <summary>
    ''' Spends one buff on the effect chosen by _input: 1 locks down every zone, 2 multiplies the
    ''' vaccine coefficient by 1.3, 3 divides IFR by 1.25, 4 divides R0 by 1.15, and 5 multiplies
    ''' global lockdown effectiveness by 1.25. The count is not checked here; the buff buttons are
    ''' hidden whenever it reaches 0.
    ''' </summary>
    Private Sub ImplimentBuff(_input As Integer)
        If Not Buttonslocked Then
            Virus.ScoringBuffsAvailable -= 1
            ' The buttons are hidden as soon as the last buff is spent; Timer1_Tick shows them
            ' again when a new one is earned.
            If Virus.ScoringBuffsAvailable = 0 Then
                ButtonBuffLockdown.Hide()
                ButtonBuffVaccine.Hide()
                ButtonBuffIFR.Hide()
                ButtonBuffR0.Hide()
                ButtonBuffPropaganda.Hide()
            End If
            LabelBuffsNum.Text = "Buffs: " + CStr(Virus.ScoringBuffsAvailable)
            'Lockdown Buff
            If _input = 1 Then
                'Implement lockdown
                For ContinentsCounter = 0 To Continents.Length - 1
                    Continents(ContinentsCounter).CurrentIsLockedDown = True
                    ' Lockdown length scales with the square root of the zone's lockdown
                    ' coefficient: 15 × √2 ≈ 21.2 for Europe, 15 × √5 ≈ 33.5 for Australasia, and
                    ' 15 × √0.5 ≈ 10.6 for North America and India. Using the buff again restarts
                    ' every countdown rather than adding to it.
                    Continents(ContinentsCounter).CurrentLockDownTimer = 15 * (Continents(ContinentsCounter).StatLockdownEffectivenessCoefficient ^ 0.5)
                Next
            ElseIf _input = 2 Then
                Virus.VacccineCoefficient *= 1.3
            ElseIf _input = 3 Then
                Virus.BasicIFR /= 1.25
            ElseIf _input = 4 Then
                Virus.BasicR0 /= 1.15
            ElseIf _input = 5 Then
                ' Raising the global lockdown factor strengthens every lockdown in two ways: it
                ' widens the export-test draw and it divides the growth rate in
                ' UpdateInfectionsData.
                Virus.LockdownEffectiveness *= 1.25
            End If

        End If
    End Sub

    ''' <summary>
    ''' Each buff button passes its code to ImplimentBuff, and the numbers must match the branches
    ''' there.
    ''' </summary>
    Private Sub ButtonBuffLockdown_Click(sender As Object, e As EventArgs) Handles ButtonBuffLockdown.Click
        ImplimentBuff(1)
    End Sub

    Private Sub ButtonBuffVaccine_Click(sender As Object, e As EventArgs) Handles ButtonBuffVaccine.Click
        ImplimentBuff(2)
    End Sub

    Private Sub ButtonBuffIFR_Click(sender As Object, e As EventArgs) Handles ButtonBuffIFR.Click
        ImplimentBuff(3)
    End Sub

    Private Sub ButtonBuffR0_Click(sender As Object, e As EventArgs) Handles ButtonBuffR0.Click
        ImplimentBuff(4)
    End Sub

    Private Sub ButtonBuffPropaganda_Click(sender As Object, e As EventArgs) Handles ButtonBuffPropaganda.Click
        ImplimentBuff(5)
    End Sub

    ''' <summary>
    ''' Refreshes the parameter labels from Virus, rounded for display, at load and after every
    ''' tick. Buffs and mutations therefore show on the next tick.
    ''' </summary>
    Private Sub UpdateVirusDisplay()
        LabelVirusIFR.Text = "IFR: " + CStr(Math.Round(Virus.BasicIFR, 4))
        LabelVirusR0.Text = "R0: " + CStr(Math.Round(Virus.BasicR0, 4))
        LabelVirusLockdown.Text = "LC: " + CStr(Math.Round(Virus.LockdownEffectiveness, 2))
        LabelVirusRecoveryRate.Text = "RR: " + CStr(Math.Round(Virus.BasicRecoveryRate, 4))
        LabelVirusVaccineRate.Text = "VC: " + CStr(Math.Round(Virus.VacccineCoefficient, 2))
        LabelVirusTicksLeft.Text = "Ticks Left: " + CStr(Virus.TicksRemaining)
        ToolTip1.SetToolTip(LabelVirusIFR, "Infection Fatalaty Rate - Proportion of active cases which die with each tick")
        ToolTip1.SetToolTip(LabelVirusR0, "Transmissibility Rate - Proportion by which active cases multiply with each tick")
        ToolTip1.SetToolTip(LabelVirusLockdown, "Lockdown Coefficient - factor on how much the R0 is reduced by in lockdown. Higher Coefficient = less cases")
        ToolTip1.SetToolTip(LabelVirusRecoveryRate, "Recovery Rate - Proportion of active cases which recover with each tick")
        ToolTip1.SetToolTip(LabelVirusVaccineRate, "Vaccine Coefficient - Factor by which basic vaccine research and production is modified higher = more vaccine")
        ToolTip1.SetToolTip(LabelVirusTicksLeft, "Displays how many game iterations or 'ticks' remain until game over")
    End Sub

    ''' <summary>
    ''' Seeds the outbreak from the cumulative table. A draw of 0.5 skips every entry up to Central
    ''' Asia (0.4616) and lands on India (0.6305). Because the last entry is 1, exactly one zone
    ''' always gets the first case.
    ''' </summary>
    Private Sub PickFirstInfectionZone()
        Dim RndLocal As Single = Rnd()
        For ImportationCounter = 0 To Continents.Length - 1
            If Continents(ImportationCounter).StatSelectionProbability > RndLocal Then
                Continents(ImportationCounter).CurrentInfected = 1 'Move the infections
                MessageBox.Show(Virus.Name + " has been discovered in " + Continents(ImportationCounter).Name + "!")
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only a close started by the user asks for confirmation: Yes lets it proceed, while both No
    ''' and Cancel keep the form open. Closes for other reasons skip the prompt.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            Dim res As DialogResult
            res = MessageBox.Show("Are you sure you want to end the game?", "Exit Game", MessageBoxButtons.YesNoCancel)
            If res = DialogResult.Cancel Then
                e.Cancel = True
            ElseIf res = DialogResult.No Then
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The start button clears Buttonslocked, hides the buff buttons until one is earned and hides
    ''' itself so it cannot be pressed again. Only then does it start Timer1.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Buttonslocked = False
        ButtonBuffPropaganda.Hide()
        ButtonBuffLockdown.Hide()
        ButtonBuffVaccine.Hide()
        ButtonBuffIFR.Hide()
        ButtonBuffR0.Hide()
        ButtonBuffPropaganda.Hide()
        Button1.Hide()
        Timer1.Start()
    End Sub
    ''' <summary>
    ''' Opens the stats form and hides this one rather than closing it. FormClosing's prompt is
    ''' therefore not raised, and this form stays alive with its state.
    ''' </summary>
    Private Sub Endgame()
        Dim GameEnd As New GameEndStats()
        GameEnd.Show()
        Me.Hide()
    End Sub
End Class
