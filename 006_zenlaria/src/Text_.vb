Option Explicit On
''' <summary>
''' Text_ keeps every user-visible string in a Public Shared String field, so the whole application
''' has one language at a time. Calling one of the five language subs switches it by assigning the
''' fields one after another. Nothing is locked and no event is raised. Code that already read a
''' field keeps the old text, and a reader running during a switch can see a mix of two languages.
''' </summary>
Public Class Text_

    ''' <summary>
    ''' Loads the Swedish texts. This sub and english() assign every field the class declares. After
    ''' either one runs, no field is Nothing and none still holds text from a previously chosen
    ''' language.
    ''' </summary>
    Shared Sub swedish()
        ' The opening block holds menu and command labels. Each line stores one literal in a
        ' Shared field, so once this sub has run, any code reading Text_.background gets the
        ' Swedish word without creating an instance. Calling swedish() a second time writes the
        ' same literals again and leaves every field it touches unchanged.
        background = "Bakgrund"
        file = "Arkiv"
        open = "Öppna"
        quit = "Avsluta"
        exportToExcel = "Exportera till MS Excel"
        delete = "Ta bort"

        ' fromCamera and fromMediafile name the two video sources, and playFilmFromCamera and
        ' playFilmFromMedia are the longer forms of the same pair. All five language subs write
        ' these four fields, so whichever sub ran last decides their text. A wording change has to
        ' be made in each of the five subs.
        fromCamera = "Från kamera"
        fromMediafile = "Från mediafil"
        playFilmFromCamera = "Spela film från kamera"
        playFilmFromMedia = "Spela film från mediafil"

        ' language holds the translated word for 'language', not a record of the active one. None
        ' of the five subs stores which language was chosen, so code that needs to know the
        ' current language cannot find it in Text_.
        settings = "Inställningar"
        language = "Språk"
        followingQuestions = "Följdfrågor - psykiska situationer"
        playFilm = "Spela"

        help = "Hjälp"
        about = "Om GARTEDOR"
        userManual = "Användarmanual"
        obrolia = "Vår webbplats"

        ' physicallyDemandingSituation and psychosocialDemandingSituation are the long titles.
        ' physical and psychosocial further down are the short forms, and physicalAsWell and
        ' psychosocialAsWell are shorter still ('Även fys', 'Även psy'). All of them are
        ' independent fields, so changing one form leaves the others as they were.
        physicallyDemandingSituation = "Fysiskt påfrestande situation"
        workMoment = "Arbetsmoment"
        HowOftenDoesThisSituationOccur = "Hur ofta inträffar den här situationen"

        ' The four time units are lowercase in all five language subs, unlike the capitalised
        ' labels around them. Keep that casing when editing or adding a translation so that every
        ' language matches.
        hour = "timme"
        minute = "minut"
        day = "dag"
        week = "vecka"
        comment = "Kommentar"


        cancel = "Avbryt"
        psychosocialAsWell = "Även psy"
        save = "Spara"
        psychosocialDemandingSituation = "Psykiskt påfrestande situation"
        physicalAsWell = "Även fys"
        somethingElse = "Annat"

        ' savedSituation and savedSituations are independent texts. In English the second is
        ' simply the plural of the first, but here savedSituations holds a different title, so
        ' neither can be derived from the other.
        savedSituation = "Sparad situation"
        savedSituations = "GARTEDOR-analys"
        situationNo = "Situation nr"
        subject = "Namn"
        placeOfWork = "Arbetsplats"
        ' date_, and further down next_, new_, get_ and stop_, end in an underscore because Date,
        ' Next, New, Get and Stop are Visual Basic keywords. A field named after one of them
        ' without the underscore would need square brackets at every use.
        date_ = "Datum"
        positionOnTape = "Position på filmen"
        frequency = "Frekvens"
        bodyRegions = "Kroppsregioner"
        answers = "Frågor och svar"
        ' next_ and previous are general labels. nextSit, prevSit, firstSit and lastSit further
        ' down are their situation-specific counterparts. french(), Danish() and finnish() blank
        ' only the second set, so in those languages next_ and previous still show text while the
        ' four situation labels are empty.
        next_ = "Nästa"
        previous = "Föregående"
        ' edit and opened hold the same text here ('Redigera'), and also in english(), french()
        ' and Danish(). finnish() is the only sub that gives them different words ('Muokkaa' and
        ' 'Muokkaus'). They remain two fields, so either can change without affecting the other.
        edit = "Redigera"
        editSituation = "Redigera situation"

        ' The eleven body-part words, right and left included, are lowercase in all five subs. The
        ' field back is the body part. backHead, backQ1 and the rest of that group belong to the
        ' questionnaire and are separate fields, so here back is 'rygg' while backHead is 'Rygg'.
        right = "höger"
        left = "vänster"
        neck = "nacke"
        back = "rygg"
        lowerBack = "nedre rygg"
        shoulder = "axel"
        elbow = "armbåge"
        hand = "hand"
        hib = "höft"
        knee = "knä"
        foot = "fot"

        ' Discomfort scale, running from nothingAtAll through level10 to maximal. The English
        ' aboutMethod names it the Borg CR-10 scale. Only the steps named here have labels. There
        ' is no level6, level8 or level9 field, so a value between those steps has no text of its
        ' own.
        nothingAtAll = "Ingen alls"
        level05 = "Mycket, mycket svag (knappt kännbar)"
        level1 = "Mycket svag"
        level2 = "Svag (lätt)"
        level3 = "Måttlig"
        level4 = "Ganska stark"
        level5 = "Stark (ganska kraftig)"
        level7 = "Mycket stark"
        level10 = "Mycket, mycket stark (nästan max)"
        ' maximal is lowercase in swedish(), english(), french() and finnish() but capitalised in
        ' Danish(). The five subs also assign the same ten scale fields, so no language carries a
        ' step the others lack.
        maximal = "maximal"

        ' age, numberOfPages and numberOfSituations hold bare labels with no colon or trailing
        ' space. Any separator between one of these labels and its value has to come from the code
        ' that joins them.
        age = "Ålder"
        numberOfPages = "Antal sidor"
        numberOfSituations = "Antal situationer"


        all = "Alla"
        data = "Data"
        print = "Skriv ut"
        preview = "Förhandsgranska"
        exportToMsWord = "Exportera till MS Word"

        typeOfWork = "Typ av arbete"
        ' degreeOfPain ends in a preposition with no trailing space in swedish(), english(),
        ' french() and Danish() ('för', 'for', 'pour', 'i'). finnish() instead gives a complete
        ' noun phrase. Text appended to it therefore reads differently in Finnish, and code that
        ' adds the following word must supply the space itself.
        degreeOfPain = "Grad av obehag för"
        ok = "Ok"
        type = "Typ"
        deleteSituation = "Ta bort situation"
        ' areYouSure has no question mark in any of the five subs. doYouWantToSave has one only in
        ' Danish() ('Vil du gemme ?'). Punctuation after either text therefore depends on where it
        ' is shown, not on this table.
        areYouSure = "Är du säker"
        filmanalyze = "Filmanalys"
        opened = "Redigera"

        physical = "Fysisk"
        psychosocial = "Psykisk"
        ' anythingElse and somethingElse are separate fields. Both read 'Annat' here, but
        ' english() spells them 'Something else' and 'Something Else', french() uses 'Autres' and
        ' 'Autre', and finnish() uses 'Jotain muuta' and 'Muuta'.
        anythingElse = "Annat"

        ' Each error text comes as a pair: cameraError is a short title and checkCameraConnection
        ' a longer instruction, and the msExcel... and msWord... fields pair the same way. All
        ' five subs assign all six fields, so none of them is Nothing after any language sub has
        ' run.
        cameraError = "Kamerafel"
        checkCameraConnection = "Kontrollera kamerans anslutning"
        msExcelIsNotAvailable = "MS Excel är inte tillgängligt"
        msExcelError = "MS Excel fel"
        msWordIsNotAvailable = "MS Word är inte tillgängligt"
        msWordError = "MS Word fel"

        ' openGartedorFile, saveGartedorFile and openMediaFile hold title texts only, with no file
        ' filter or extension. openGartedorFilesForMsExcel, by contrast, names the .vid extension
        ' inside its text, so a change of that extension means editing that string in all five
        ' subs.
        openGartedorFile = "Öppna GARTEDOR Fil"
        saveGartedorFile = "Spara GARTEDOR Fil"
        openMediaFile = "Öppna Mediafil"

        fileNotSaved = "Fil ej sparad"
        doYouWantToSave = "Vill du spara"
        saveAs = "Spara som"
        saveImage = "Spara aktuell bild"

        ' done does not hold the same idea in every language: Danish() sets it to 'Gemt', and
        ' french() sets it to 'Ok', the same text french() gives ok. Check the context where done
        ' is shown before rewording it.
        done = "Klar"

        openGartedorFilesForMsExcel = "Välj .vid filer att exportera (flera kan väljas)"

        get_ = "Hämta senaste"
        printSituation = "Skriv ut situation"
        previewSituation = "Förhandsgranska situation"
        ' unsaved is lowercase in swedish(), english() and french() but capitalised in Danish()
        ' and finnish().
        unsaved = "ej sparad"

        new_ = "Ny"

        ' niwl gets different values across the subs. swedish() and Danish() give 'Dorlevo',
        ' english() and finnish() another word, and french() a third. Which text appears therefore
        ' depends on which sub ran last.
        filminfo = "Person- och arbetsinformation"
        niwl = "Dorlevo"
        ' These seven playback labels are all assigned by every sub. play and playFilm are
        ' separate fields: they hold the same text here, in english() and in french(), but
        ' Danish() gives 'Afspil' and 'Afspil film'.
        fastrewind = "Spola bakåt"
        fastforward = "Spola framåt"
        stop_ = "Stopp"
        play = "Spela"
        pause = "Paus"
        steprewind = "En bildruta bakåt"
        stepforward = "En bildruta framåt"

        noSituation = "Ingen situation"


        ' aboutMethod is one literal with no line breaks, so any wrapping depends on where it is
        ' shown. The Swedish version also spells out what red, yellow and green mean in the
        ' report, which the English, French, Danish and Finnish texts do not.
        aboutMethod = "GARTEDOR är en metod som låter den anställdes egen kunskap om sitt arbete komma in både vid problemidentifiering och i förbättringsarbete. GARTEDOR används med en digital video kamera, en s.k. DV-kamera, kopplad till en bärbar PC. Först videofilmas en person i sitt dagliga arbete. Den som filmats (kan även vara en grupp) identifierar och bedömer fysiskt såväl som psykosocialt påfrestande arbetssituationer. För fysiskt belastande situationer markerar man kroppsregioner där man känner obehag samt grad av obehag per respektive kroppsdel. Situationerna sparas i en databas och en rapport kan enkelt skrivas ut. Man kan välja att använda en av två ergonomiska checklistor som finns inbyggda i GARTEDOR: Den ena är Quick Exposure Check (QEC; www.hse.gov.uk/research/rrpdf/rr211.pdf) från Storbritannien. Den andra bygger på de svenska belastningsergonomiska föreskrifterna (AFS 1998:01) man kan bedöma varje situation samt arbetet som helhet mot föreskrifterna. Möjliga brister inkluderas i rapporten som gula och röda markeringar jämte en beskrivning. De tre färgerna i AFSen betyder kortfattat (AFS 1998:01, s. 40): Rött = Olämpligt. Belastningarna i arbetet har en sådan storlek och karaktär att alla eller flertalet av arbetstagarna riskerar att drabbas av belastningsbesvär på kort eller lång sikt. Förhållandena bör åtgärdas omgående. Gult = Värdera närmare. Belastningarna i arbetet har en sådan storlek och karaktär att ett icke obetydligt antal arbetstagare riskerar att drabbas av belastningsbesvär på kort eller lång sikt. Grönt = Acceptabelt."

        saveFilmSequence = "Spara filmsekvens"
        deleteFilmSequence = "Ta bort filmsekvens"
        ' swedish() is the only sub that gives bodyPictureInfo visible text. The four other subs
        ' all write "", so this instruction appears only while Swedish is the last language
        ' loaded.
        bodyPictureInfo = "Markera områden för fysiskt obehag."
        nextSit = "Nästa situation"
        ' The parentheses around these three literals only group an expression. ("Föregående
        ' situation") yields the same String as the bare literal, so removing them changes
        ' nothing.
        prevSit = ("Föregående situation")
        firstSit = ("Första situation")
        lastSit = ("Sista situation")
        ' expertButton and menuExpert both read 'Expert' here and in english(). french(), Danish()
        ' and finnish() clear expertButton to "" but never assign menuExpert. After one of those
        ' subs, the menu text keeps its earlier value while the button text is empty.
        expertButton = "Expert"
        conclusion = "Sammanfattning"


        'utökade frågor
        extendedPanelSituationTab = "Denna situation"
        ' Going by the English texts, extendedQ1 to extendedQ4 ask about the present task, and
        ' extendedQ5 to extendedQ8 about the work as a whole: driving, vibrating tools, keeping up
        ' and stress. These two tab labels name the two scopes.
        extendedPanelGeneralTab = "Hela arbetsskiftet"

        ' The numbering links questions to answers. extendedQn is answered by extendedAn1,
        ' extendedAn2 and so on. For example, extendedQ1 (maximum weight) is answered by
        ' extendedA11 to extendedA14, and extendedQ4 by only extendedA41 and extendedA42. A new
        ' answer needs its own field, plus assignments in both swedish() and english(), or it
        ' stays Nothing in one of them.
        extendedQ1 = "Hur stor är den maximala tyngden som hanteras i den här situationen?"
        extendedQ2 = "Hur mycket tid spenderar du på denna situation i medeltal per dag?"
        extendedQ3 = "Hur stor är den maximala tyngden som hanteras med en hand?"
        extendedQ4 = "Vilka synkrav ställs vid situationen?"
        extendedQ5 = "Hur mycket tid ägnar du åt fordonskörning i ditt arbete?"
        extendedQ6 = "Hur mycket tid använder du vibrerande verktyg i ditt arbete?"
        extendedQ7 = "Har du svårigheter att klara av detta arbete?"
        extendedQ8 = "Generellt sett, upplever du detta jobbet stressande?"

        ' The weight bands do not overlap: <6, 6-10, 11-20 and >20 kg. A 15 kg load, for example,
        ' falls in extendedA13. Q3 uses its own lighter bands, <1, 1-4 and >4 kg, held in
        ' extendedA31 to extendedA33.
        extendedA11 = "<6 kg"
        extendedA12 = "6-10 kg"
        extendedA13 = "11-20 kg"
        extendedA14 = ">20 kg"

        ' The daily time for Q2 falls into three bands: <2 h, 2-4 h and >4 h. A task taking 3 h a
        ' day matches extendedA22. The driving and vibration answers further down use different
        ' cut points: <1, 1-4 and >4 h a day.
        extendedA21 = "<2 h"
        extendedA22 = "2-4 h"
        extendedA23 = ">4 h"

        extendedA31 = "<1 kg"
        extendedA32 = "1-4 kg"
        extendedA33 = ">4 kg"

        ' Q4 is the only extended question with exactly two answers, extendedA41 and extendedA42.
        ' There is no extendedA43 field to fill.
        extendedA41 = "Låga (inga krav på att urskilja detaljer)"
        extendedA42 = "Höga (måste kunna urskilja detaljer)"

        extendedA51 = "<1 h/dag"
        extendedA52 = "1-4 h/dag"
        extendedA53 = ">4 h/dag"

        ' extendedA5n and extendedA6n hold identical texts, here and in english(), yet they are
        ' separate fields. Changing the driving bands leaves the vibrating-tool bands as they
        ' were, so both sets must be edited to keep them alike.
        extendedA61 = "<1 h/dag"
        extendedA62 = "1-4 h/dag"
        extendedA63 = ">4 h/dag"

        extendedA71 = "Aldrig"
        extendedA72 = "Ibland"
        extendedA73 = "Ofta"

        ' Q8 has four answers, extendedA81 to extendedA84, running from not stressful to very
        ' stressful. Only Q1 shares that count; every other question has two or three answers.
        extendedA81 = "Nej, inte alls"
        extendedA82 = "Ja, något"
        extendedA83 = "Ja, ganska"
        extendedA84 = "Ja, mycket"

        ' Each prefix ends with a space and each matching extendedAnmreport text ends with a
        ' period, so prefix followed by answer reads as one sentence. Example: "Den maximala
        ' tyngden är " then "<6 kg." gives "Den maximala tyngden är <6 kg.". Keep the trailing
        ' spaces when editing these texts.
        extendedQ1report = "Den maximala tyngden är "
        extendedQ2report = "På denna situation spenderas "
        extendedQ3report = "Den maximala tyngden för en hand är "

        extendedQ4report = "Synkraven är "
        ' A Swedish example: "Åt fordonskörning ägnas " followed by extendedA52report "1-4 h/dag."
        ' gives "Åt fordonskörning ägnas 1-4 h/dag.". extendedQ6report joins with
        ' extendedA6nreport in the same way.
        extendedQ5report = "Åt fordonskörning ägnas "
        extendedQ6report = "Åt vibrerande verktyg ägnas "
        ' Q7 and Q8 have empty prefixes because their answer texts, extendedA71report to
        ' extendedA84report, are complete sentences on their own.
        extendedQ7report = ""
        extendedQ8report = ""

        ' Each report answer mirrors its panel answer: extendedA11 "<6 kg" becomes "<6 kg." here.
        ' The two are kept in separate fields, so editing the panel text leaves the report text as
        ' it was, and the reverse.
        extendedA11report = "<6 kg."
        extendedA12report = "6-10 kg."
        extendedA13report = "11-20 kg."
        extendedA14report = ">20 kg."

        ' Unlike the panel answers for Q2, which give only the span ("2-4 h"), these add "per
        ' dag.". "På denna situation spenderas " followed by extendedA22report therefore gives "På
        ' denna situation spenderas 2-4 h per dag.".
        extendedA21report = "<2 h per dag."
        extendedA22report = "2-4 h per dag."
        extendedA23report = ">4 h per dag."

        extendedA31report = "<1 kg."
        extendedA32report = "1-4 kg."
        extendedA33report = ">4 kg."

        extendedA41report = "låga."
        extendedA42report = "höga."

        extendedA51report = "<1 h/dag."
        extendedA52report = "1-4 h/dag."
        extendedA53report = ">4 h/dag."

        extendedA61report = "<1 h/dag."
        extendedA62report = "1-4 h/dag."
        extendedA63report = ">4 h/dag."

        ' The three extendedA7nreport sentences repeat the same closing words and differ only in
        ' their first word. A rewording has to be applied to all three strings, and in english()
        ' as well.
        extendedA71report = "Aldrig svårigheter att klara detta arbete."
        extendedA72report = "Ibland svårigheter att klara detta arbete."
        extendedA73report = "Ofta svårigheter att klara detta arbete."

        extendedA81report = "Upplever inte arbetet stressande"
        extendedA82report = "Upplever arbetet något stressande"
        extendedA83report = "Upplever arbetet ganska stressande"
        extendedA84report = "Upplever arbetet mycket stressande"


        extendedHead1 = "Subjektiva bedömningar (avvikelser från normalbelastning)"
        ' Nothing links extendedHead2 to the questions it summarises. If an extended question
        ' group is added or dropped, this sentence must be edited by hand in both swedish() and
        ' english().
        extendedHead2 = "Analysen har omfattat vikter, total tid vid moment, synkrav och stressnivå."


        ' expertHead1 and expertHead2 head the back, shoulder, hand and neck groups that follow.
        ' Like extendedHead2, their wording is not derived from those fields.
        expertHead1 = "Bedömningar enligt AFS 1998:1 (gult och rött)"
        expertHead2 = "Analysen har omfattat arbetsställning, lyft och ensidigt upprepat arbete."

        backHead = "Rygg"
        ' backQ1 is answered by backA11 to backA13. backQ21 is an instruction, not a question.
        ' Only one of backQ22 and backQ23 is meant to be answered for a task. backQ22 takes the
        ' no/yes pair backA21 and backA22, and backQ23 takes backA31 to backA33.
        backQ1 = "I vilken position är ryggen vid utförandet av momenetet?"
        backQ21 = "Besvara endast en av följande frågor:"
        backQ22 = "För sittande eller stående moment. Är ryggen i statisk position under större delen av momentet?"
        backQ23 = "För ej stationära moment. Hur frekvent är ryggrörelsen?"
        backA11 = "Neutralläge eller nära."
        backA12 = "Något böjd/vriden eller sidoböjd."
        backA13 = "Kraftigt böjd vriden eller sidoböjd."
        backA21 = "Nej."
        backA22 = "Ja."
        ' backA31 to backA33 split back movements into 1-5, 6-10 and more than 10 per minute, so
        ' eight movements a minute falls in backA32. english() describes the same three answers
        ' with approximate counts instead, so the limits read differently in the two languages.
        backA31 = "1-5 ggr/min."
        backA32 = "6-10 ggr/min."
        backA33 = ">10 ggr/min."

        ' Report sentences exist only for the answers above the lowest one: A12 and A13 here, and
        ' likewise for hand, neck and shoulder. This matches expertHead1, which speaks only of
        ' yellow and red findings. The lowest answer, such as a neutral back, has no report field.
        backReportA12 = "Ryggen är något böjd/ vriden eller sidoböjd."
        ' backreportA13 is spelled with a lowercase r. Visual Basic ignores case in names, so this
        ' is the same field as backReportA13 spelled any other way.
        backreportA13 = "Ryggen är kraftigt böjd vriden eller sidoböjd."


        ' Each shoulder report sentence repeats the wording of its answer. shoulderReportA22 is
        ' shoulderA22 with "Skuldra/arm-rörelserna är" in front. They are separate literals, so a
        ' wording change has to be made in both places.
        shoulderReportA22 = "Skuldra/arm-rörelserna är frekventa (regelbundna rörelser med pauser)."
        shoulderReportA23 = "Skuldra/arm-rörelserna är mycket frekventa (näst intill kontinuerligt)."

        shoulderReportA12 = "Händerna är i brösthöjd."
        shoulderReportA13 = "Händerna är i eller över axelhöjd."

        ' handQ1 has only two answers, handA11 and handA12. A single report sentence therefore
        ' covers it, and no handReportA13 exists.
        handReportA12 = "Momentet utförs med devierad eller böjd handled."

        ' The hand repetition bands are <11, 11-20 and >20 movements per minute. A rate of 15 per
        ' minute matches handA22, and so handReportA22.
        handReportA22 = "Samma rörelsemönster upprepas 11-20 ggr/minut."
        handReportA23 = "Samma rörelsemönster upprepas >20 ggr/minut."

        neckReportA12 = "Nacken/huvudet är ibland böjt eller vridet under momentet."
        neckReportA13 = "Nacken/huvudet är kontinuerligt böjt eller vridet under momentet."

        handHead = "Hand/handled"
        handQ1 = "Hur är handledens tillstånd vid utförandet"
        handQ2 = "Hur ofta upprepas liknande rörelsemönster?"
        handA11 = "Rak eller nästan rak."
        handA12 = "Deriverad eller böjd."
        handA21 = "<11 ggr/minut."
        handA22 = "11-20 ggr/minut."
        handA23 = ">20 ggr/minut."

        ' neckQ1 has three answers: no, sometimes and continuously. Only the last two have report
        ' sentences, neckReportA12 and neckReportA13.
        neckHead = "Nacke"
        neckQ1 = "Är nacken/ huvudet böjt eller vridet under momentet?"
        neckA11 = "Nej."
        neckA12 = "Ja, ibland."
        neckA13 = "Ja, kontinuerligt."

        shoulderHead = "Skuldra/arm"
        shoulderQ2 = "Hur frekventa är rörelserna?"
        shoulderQ1 = "Vilken nivå har händerna vid utförandet av momentet?"
        shoulderA21 = "Ej frekventa."
        shoulderA22 = "Frekventa (regelbundna rörelser med pauser)."
        shoulderA23 = "Mycket frekventa (näst intill kontinuerligt)."
        ' The shoulder answers give hand height as waist or lower, chest height, and shoulder
        ' height or above. The first is the lowest answer and has no report sentence. Hands at
        ' chest height match shoulderA12 and shoulderReportA12.
        shoulderA11 = "I midjehöjd eller lägre."
        shoulderA12 = "I brösthöjd."
        shoulderA13 = "I eller över axelhöjd."
        ' qecScore1 is a short heading, qecScore2 a longer caption, and qecScore3 a note on how
        ' the score is calculated.
        qecScore1 = "QEC Score"
        qecScore2 = "Situtionens totala belastning (QEC score)"
        qecScore3 = "Beräknat enligt QEC (ref) formler."
        page = "sida"
        ' qeclevel1 to qeclevel4 run from low to very high. Keep that order in every language, so
        ' the same field number names the same band everywhere.
        qeclevel1 = "låg"
        qeclevel2 = "moderat"
        qeclevel3 = "hög"
        qeclevel4 = "mycket hög"
        menuExpert = "Expert"
        ' menuExpert and menuExpertOff are assigned only by this sub and english(). With French,
        ' Danish or Finnish loaded, both keep the text of whichever of these two ran last, or
        ' Nothing if neither did.
        menuExpertOff = "Av"
        ' comHL1 is a heading, and comHL2 to comHL4 label three parts under it. Only Swedish gives
        ' comHL2 to comHL4 any text. English sets them to "", and the other three languages do not
        ' assign them at all.
        comHL1 = "Kommentarsrubriker"
        comHL2 = "Anställd:"
        comHL3 = "Ergonom:"
        comHL4 = "Åtgärdsförslag:"

    End Sub

    ''' <summary>
    ''' Loads the English texts and assigns every field. bodyPictureInfo and comHL2 to comHL4 are
    ''' set to empty strings, not left as Nothing. They show no text, yet member calls such as
    ''' Length on them do not fail.
    ''' </summary>
    Shared Sub english()
        background = "Background"
        file = "File"
        open = "Open"
        quit = "Quit"
        exportToExcel = "Export to MS Excel"
        delete = "Delete"


        fromCamera = "From camera"
        fromMediafile = "From media file"
        playFilmFromCamera = "Play film from camera"
        playFilmFromMedia = "Play film from media file"

        settings = "Settings"
        language = "Language"
        followingQuestions = "Follow up questions"
        playFilm = "Play"

        help = "Help"
        about = "About GARTEDOR"
        userManual = "User manual"
        obrolia = "Our website"

        physicallyDemandingSituation = "Physically demanding situation"
        workMoment = "Work situation"
        HowOftenDoesThisSituationOccur = "How often does this situation occur"
        hour = "hour"
        minute = "minute"
        day = "day"
        week = "week"
        comment = "Comment"

        cancel = "Cancel"
        psychosocialAsWell = "Psy as w."
        save = "Save"
        psychosocialDemandingSituation = "Psychosocially demanding situation"
        physicalAsWell = "Phys As W."
        somethingElse = "Something Else"


        savedSituation = "Saved situation"
        savedSituations = "Saved situations"
        situationNo = "Situation no"
        subject = "Subject"
        placeOfWork = "Place of work"
        date_ = "Date"
        positionOnTape = "Position on film"
        frequency = "Frequency"
        bodyRegions = "Body regions"
        answers = "Questions and answers"
        previous = "Previous"
        next_ = "Next"
        edit = "Edit"

        editSituation = "Edit situation"

        right = "right"
        left = "left"
        neck = "neck"
        back = "back"
        lowerBack = "lower back"
        shoulder = "shoulder"
        elbow = "elbow"
        hand = "hand"
        hib = "hib"
        knee = "knee"
        foot = "foot"

        nothingAtAll = "Nothing at all"
        level05 = "Very, very weak (just noticeable)"
        level1 = "Very weak"
        level2 = "Weak (light)"
        level3 = "Moderate"
        level4 = "Somewhat strong"
        level5 = "Strong (heavy)"
        level7 = "Very strong"
        level10 = "Very, very strong (almost max)"
        maximal = "maximal"

        age = "Age"
        numberOfPages = "Number of pages"
        numberOfSituations = "Number of situations"

        all = "All"
        data = "Data"
        print = "Print"
        preview = "Preview"
        exportToMsWord = "Export to MS Word"

        typeOfWork = "Type of work"
        degreeOfPain = "Degree of discomfort for"
        ok = "Ok"
        type = "Type"
        deleteSituation = "Delete situation"
        areYouSure = "Are you sure"
        filmanalyze = "Film analysis"
        opened = "Edit"


        physical = "Physical"
        psychosocial = "Psychosocial"
        anythingElse = "Something else"

        cameraError = "CameraError"
        checkCameraConnection = "Check camera connection"
        msExcelIsNotAvailable = "MS Excel is not available"
        msExcelError = "MS Excel error"
        msWordIsNotAvailable = "MS Word is not available"
        msWordError = "MS Word error"

        openGartedorFile = "Open GARTEDOR File"
        saveGartedorFile = "Save GARTEDOR File"
        openMediaFile = "Open Media File"

        fileNotSaved = "File not saved"
        doYouWantToSave = "Do you want to save"
        saveAs = "Save as"
        saveImage = "Save current image"
        done = "Done"

        openGartedorFilesForMsExcel = "Choose .vid files to export (more than one is possible)"

        get_ = "Get previous"
        printSituation = "Print situation"
        previewSituation = "Preview situation"
        unsaved = "unsaved"
        new_ = "New"

        filminfo = "Subject- and work information"
        niwl = "SolleLix"
        fastrewind = "Fast rewind"
        fastforward = "Fast forward"
        stop_ = "Stop"
        play = "Play"
        pause = "Pause"
        steprewind = "One frame rewind"
        stepforward = "One frame forward"

        noSituation = "No situation"

        aboutMethod = "GARTEDOR runs with a (laptop) PC, which is connected to a digital camcorder (DV). Before the method is used the personnel is informed about the procedure. Then, an employee is video-recorded when performing his/her daily work. Initially in an analysis session, the employee is again informed about the method and especially what happens when the buttons 'Physical' and 'Psychosocial' are clicked. The employee (could also be a group) then sees the film of himself/herself in work, and assesses demanding situation by clicking the appropriate button. When a physical situation is identified, the video is frozen, a picture is saved and you mark one or more body region(s) where the present situation causes pain or discomfort. For each marked body region, you are requested to mark a value on the Borg CR-10 scale. When a psychosocial situation is identified, the question 'What is demanding in this situation' is shown with several alternative answers, i.e. 'time pressure' and 'uncertainty'. Most of the answers have an attendant question. The situations are saved on the hard-disc and a report like this one is easily printed, directly after the assessments."

        saveFilmSequence = "Save film sequence"
        deleteFilmSequence = "Delete film sequence"
        bodyPictureInfo = ""
        nextSit = "Next situation"
        prevSit = ("Previous situation")
        firstSit = ("First situation")
        lastSit = ("Last situation")
        expertButton = "Expert"
        conclusion = "Conclusion"


        'utökade frågor
        extendedPanelSituationTab = "This situation"
        extendedPanelGeneralTab = "Full work period"


        ' Several English questions are stems that their answers complete, which is why the
        ' answers end in '?'. extendedQ4 "Is the visual demand on this task" is finished by
        ' extendedA41 "Low (almost no need to view fine details)?". Keep each question and its
        ' answers together when translating.
        extendedQ1 = "Is the maximum weight handled MANUALLY BY YOU in this task?"
        extendedQ2 = "On average, how much time do you spend per day on this task?"
        extendedQ3 = "When performing this task, is the maximum force level exerted by one hand?"
        extendedQ4 = "Is the visual demand on this task"
        extendedQ5 = "At work do you drive a vehicle for"
        extendedQ6 = "At work do you use vibrating tools for"
        extendedQ7 = "Do you have difficulty keeping up with this work?"
        extendedQ8 = "In general, how do you find this job"

        extendedA11 = "<6 kg"
        extendedA12 = "6-10 kg"
        extendedA13 = "11-20 kg"
        extendedA14 = ">20 kg"

        extendedA21 = "<2 h"
        extendedA22 = "2-4 h"
        extendedA23 = ">4 h"

        extendedA31 = "<1 kg"
        extendedA32 = "1-4 kg"
        extendedA33 = ">4 kg"

        extendedA41 = "Low (almost no need to view fine details)?"
        extendedA42 = "High (need to view fine details)?"

        extendedA51 = "<1 h/day?"
        extendedA52 = "1-4 h/day?"
        extendedA53 = ">4 h/day?"

        extendedA61 = "<1 h/day?"
        extendedA62 = "1-4 h/day?"
        extendedA63 = ">4 h/day?"

        extendedA71 = "Never"
        extendedA72 = "Sometimes"
        extendedA73 = "Often"

        extendedA81 = "Not at all stressful?"
        extendedA82 = "Mildly stressful?"
        extendedA83 = "Moderately stressful?"
        extendedA84 = "Very stressful?"

        ' Example with the English texts: "On average, " followed by extendedA22report gives "On
        ' average, 2-4 h per day is spent on this task.". That is why the English Q2 answer texts
        ' carry the rest of the sentence, while the Swedish ones give only the time span.
        extendedQ1report = "The maximum weight is "
        extendedQ2report = "On average, "
        extendedQ3report = "The maximum force level exerted by one hand is "

        ' An English example: "The visual demand is " followed by extendedA42report "high." gives
        ' "The visual demand is high.".
        extendedQ4report = "The visual demand is "
        ' An English example: "A vehicle is driven for " followed by extendedA52report gives "A
        ' vehicle is driven for 1-4 h/day", and "Vibrating tools are used " followed by
        ' extendedA63report gives "Vibrating tools are used >4 h/day".
        extendedQ5report = "A vehicle is driven for "
        extendedQ6report = "Vibrating tools are used "
        extendedQ7report = ""
        extendedQ8report = ""

        extendedA11report = "<6 kg."
        extendedA12report = "6-10 kg."
        extendedA13report = "11-20 kg."
        extendedA14report = ">20 kg."

        extendedA21report = "<2 h per day is spent on this task."
        extendedA22report = "2-4 h per day is spent on this task."
        extendedA23report = ">4 h per day is spent on this task."

        extendedA31report = "<1 kg."
        extendedA32report = "1-4 kg."
        extendedA33report = ">4 kg."

        extendedA41report = "low."
        extendedA42report = "high."

        extendedA51report = "<1 h/day"
        extendedA52report = "1-4 h/day"
        extendedA53report = ">4 h/day"

        extendedA61report = "<1 h/day"
        extendedA62report = "1-4 h/day"
        extendedA63report = ">4 h/day"

        extendedA71report = "Never difficulties of keeping up with this work"
        extendedA72report = "Sometimes difficulties of keeping up with this work"
        extendedA73report = "Often difficulties of keeping up with this work"

        extendedA81report = "Finds this job not at all stessful"
        extendedA82report = "Finds this job mildly stessful"
        extendedA83report = "Finds this job moderately stessful"
        extendedA84report = "Finds this job very stessful"
        extendedHead1 = "Worker´s assessment (divergence from normal)"
        extendedHead2 = "The analysis includes weights, total time at situation, visual demands and stesslevel."

        expertHead1 = "Observer´s assesment (yellow and red)"
        expertHead2 = "The analysis includes workposition, lift and one-sided repeated work."

        backHead = "Back"
        backQ1 = "When performing the task, is the back"
        backQ21 = "Select ONLY ONE pf the two following task options:"
        backQ22 = "For stationary tasks. Does the back remain in a static position most of the time?"
        backQ23 = "For lifting, pushing/pulling and carrying tasks. Is the movement of the back"
        backA11 = "Almost neutral?"
        backA12 = "Moderately flexed or twisted or side bent?"
        backA13 = "Excessively flexed or twisted or side bent?"
        backA21 = "No"
        backA22 = "Yes"
        backA31 = "Infrequent (around 3 times per minute or less)?"
        backA32 = "Frequent (around 8 times per minute)?"
        backA33 = "Very frequent (around 12 times per minute or more)?"

        backReportA12 = "For stationary tasks, the back is moderately flexed or twisted or side bent."
        backreportA13 = "For stationary tasks, the back is excessively flexed or twisted or side bent."

        shoulderReportA12 = "When performing the task, the hands are at about chest height."
        shoulderReportA13 = "When performing the task, the hands are at or above shoulder height."

        shoulderReportA22 = "The shoulder/arm-movements are frequent."
        shoulderReportA23 = "The shoulder/arm-movements are very frequent."

        handReportA12 = "The task is performed with a deviated or bent wrist."

        handReportA22 = "Similar motion patterns are repeated 11-20 times per minute."
        handReportA23 = "Similar motion patterns are repeated >20 times per minute."

        neckReportA12 = "When performing the task, the head/neck is occasionally bent or twisted."
        neckReportA13 = "When performing the task, the head/neck is continously bent or twisted."

        handHead = "Wrist/Hand"
        ' As with the extended questions, handQ1 "Is the task performed with" is completed by its
        ' answers, for example "An almost straight wrist?". The Swedish handQ1 is a full question
        ' instead, so the Swedish and English answer texts are not built the same way.
        handQ1 = "Is the task performed with"
        handQ2 = "Are similar motion patterns repeated"
        handA11 = "An almost straight wrist?"
        handA12 = "A deviated or bent wrist?"
        ' "10 times per minute or less" here and "<11 ggr/minut" in swedish() give the same band
        ' for whole counts. Ten per minute falls in handA21 in both languages, and eleven in
        ' handA22.
        handA21 = "10 times per minute or less?"
        handA22 = "11 to 20 times per minute?"
        handA23 = "More than 20 times per minute?"

        neckHead = "Neck"
        neckQ1 = "When performing the task, is the head/neck bent or twisted?"
        neckA11 = "No"
        neckA12 = "Yes, occasionally"
        neckA13 = "Yes, continously"

        shoulderHead = "Shoulder/Arm"
        shoulderQ1 = "When the task is performed, are the hands"
        shoulderQ2 = "Is the shoulder/arm movement"
        shoulderA11 = "At or below waist height?"
        shoulderA12 = "At about chest height?"
        shoulderA13 = "At or above shoulder height?"
        shoulderA21 = "Infrequent (some intermittent movement)?"
        shoulderA22 = "Frequent (regular movement with some pauses)?"
        shoulderA23 = "Very frequent (almost continous movement)?"
        qecScore1 = "QEC Score"
        qecScore2 = "Total load of the situation (QEC Score)"
        qecScore3 = "Calculated according to the QEC model (David, Woods and Buckle, 2005)."
        page = "page"
        qeclevel1 = "low"
        qeclevel2 = "moderate"
        qeclevel3 = "high"
        qeclevel4 = "very high"
        menuExpert = "Expert"
        menuExpertOff = "Off"
        comHL1 = "Comment headlines"
        comHL2 = ""
        comHL3 = ""
        comHL4 = ""
    End Sub

    ''' <summary>
    ''' Loads the French texts. Only part of the table is assigned here. saveImage, conclusion,
    ''' every extended*, expert*, back*, hand*, neck*, shoulder* and qec* field, page, menuExpert,
    ''' menuExpertOff and comHL1 to comHL4 are left as they were. Those keep the text of the
    ''' previous language sub, or Nothing if none has run. Example: english() followed by french()
    ''' leaves extendedQ1 and backHead in English while the menus turn French.
    ''' </summary>
    Shared Sub french()
        ' If french() is the first language sub to run, every field it skips stays Nothing. The
        ' exceptions are the back, shoulder, hand and neck report fields, which already hold their
        ' Swedish initializer text.
        background = "Arrière-plan"
        file = "Archive"
        open = "Ouvrir"
        quit = "Quitter"
        exportToExcel = "Exporter vers MS Excel"
        delete = "Effacer"


        fromCamera = "De la caméra"
        fromMediafile = "Du fichier"
        playFilmFromCamera = "Jouer le film de la caméra"
        playFilmFromMedia = "Jouer le film du fichier"

        settings = "Paramètres"
        language = "Langue"
        followingQuestions = "Questions suivantes"
        playFilm = "Jouer"

        help = "Aide"
        about = "A propos de GARTEDOR"
        userManual = "Manuel D'Utilisateur"
        obrolia = "Notre site web"

        physicallyDemandingSituation = "Situation Physiquement exigeante"
        workMoment = "Phase de travail"
        HowOftenDoesThisSituationOccur = "Fréquence de cette situation"
        hour = "heure"
        minute = "minute"
        day = "jour"
        week = "semaine"
        comment = "Commentaires"

        cancel = "Annuler"
        psychosocialAsWell = "Psy aussi"
        save = "Sauveg."
        psychosocialDemandingSituation = "Situation psychosociale  exigeante"
        physicalAsWell = "Phys aussi"
        somethingElse = "Autre"


        savedSituation = "Sauveg. Situation"
        savedSituations = "Situations Sauvegardées"
        situationNo = "Situation no"
        subject = "Sujet"
        placeOfWork = "Poste De Travail"
        date_ = "Date"
        positionOnTape = "Position sur la Vidéo"
        frequency = "Taux De Survenue"
        bodyRegions = "Région du Corps"
        answers = "Questions/Réponses"
        previous = "Précédent"
        next_ = "Suivant"
        edit = "Edition"

        editSituation = "Editer la situation"

        right = "droit"
        left = "gauche"
        neck = "cou"
        ' back and lowerBack are given as upper and lower back here. In the other subs, back is
        ' the plain word for back.
        back = "haut du dos"
        lowerBack = "bas du dos"
        shoulder = "épaule"
        elbow = "caude"
        hand = "main"
        hib = "hanche"
        knee = "genou"
        foot = "pied"

        nothingAtAll = "Rien du tout"
        level05 = "Extrèmement léger"
        level1 = "Très Léger"
        level2 = "Léger"
        level3 = "Modéré"
        level4 = "Un peu fort"
        level5 = "Fort"
        level7 = "Très fort"
        level10 = "Très, très fort (presque maximum)"
        maximal = "maximal"

        age = "Age"
        numberOfPages = "No. de pages"
        numberOfSituations = "Nombre de situation"


        all = "Toutes"
        data = "Données"
        print = "Imprimer"
        preview = "Aperçu"
        exportToMsWord = "Exporter vers MS Word"

        typeOfWork = "Type De Travail"
        degreeOfPain = "Degré d'inconfort pour"
        ok = "Ok"
        type = "Type"
        deleteSituation = "Effacer situation"
        areYouSure = "Etes-vous sûr"
        filmanalyze = "Analyse du Film"
        opened = "Edition"

        physical = "Physique"
        psychosocial = "Psychosociale"
        anythingElse = "Autres"

        cameraError = "Erreur caméra"
        checkCameraConnection = "Controler connection caméra"
        msExcelIsNotAvailable = "MS Excel n'est pas installé"
        msExcelError = "Erreur MS Excel"
        msWordIsNotAvailable = "MS Word n'est pas installé"
        msWordError = "Erreur MS Word"

        openGartedorFile = "Ouvrir fichier GARTEDOR"
        saveGartedorFile = "Enregistrer fichier GARTEDOR"
        openMediaFile = "Ouvrir fichier vidéo"

        fileNotSaved = "Fichier non enregistré"
        doYouWantToSave = "Voulez-vous enregitrer"
        saveAs = "Enregistrer sous"

        done = "Ok"

        openGartedorFilesForMsExcel = "Choisir un fichier .vid à exporter"

        get_ = "Précédentes"
        printSituation = "Imprimer situation"
        previewSituation = "Aperçu de la situation"
        unsaved = "non enregistré"

        new_ = "Nouveau"

        filminfo = "Information sur la personne et le travail"
        niwl = "Evdenor"
        fastrewind = "Rembobiner rapidement"
        fastforward = "Avancer rapidement"
        stop_ = "Stop"
        play = "Jouer"
        pause = "Pause"
        steprewind = "Retour rapide"
        stepforward = "Avance rapide"

        noSituation = "Pas de situation"

        ' french() assigns aboutMethod the English-language description text, not a French one.
        ' Switching from English to French therefore leaves this text unchanged.
        aboutMethod = "GARTEDOR runs with a (laptop) PC, which is connected to a digital camcorder (DV). Before the method is used the personnel is informed about the procedure. Then, an employee is video-recorded when performing his/her daily work. Initially in an analysis session, the employee is again informed about the method and especially what happens when the buttons 'Physical' and 'Psychosocial' are clicked. The employee (could also be a group) then sees the film of himself/herself in work, and assesses demanding situation by clicking the appropriate button. When a physical situation is identified, the video is frozen, a picture is saved and you mark one or more body region(s) where the present situation causes pain or discomfort. For each marked body region, you are requested to mark a value on the Borg CR-10 scale. When a psychosocial situation is identified, the question 'What is demanding in this situation' is shown with several alternative answers, i.e. 'time pressure' and 'uncertainty'. Most of the answers have an attendant question. The situations are saved on the hard-disc and a report like this one is easily printed, directly after the assessments."

        saveFilmSequence = "Enregistrer la séquence"
        deleteFilmSequence = "supprimer la séquence"
        ' bodyPictureInfo, nextSit, prevSit, firstSit, lastSit and expertButton are set to "".
        ' Switching here from Swedish or English therefore clears these labels instead of keeping
        ' the previous language's text.
        bodyPictureInfo = ""
        nextSit = ""
        prevSit = ""
        firstSit = ""
        lastSit = ""
        expertButton = ""


    End Sub

    ''' <summary>
    ''' Loads the Danish texts, with the same partial coverage as french(). saveImage, conclusion
    ''' and the extended, expert, body-region question, QEC, menuExpert and comHL fields keep the
    ''' previous language's text or Nothing. The capital D does not matter to callers, because
    ''' Visual Basic names ignore case.
    ''' </summary>
    Shared Sub Danish()
        file = "Filer"
        open = "Åbn"
        quit = "Afslut"
        exportToExcel = "Eksporter til MS Excel"
        delete = "Slet"


        fromCamera = "Fra kamera"
        fromMediafile = "Fra mediafil"
        playFilmFromCamera = "Afspil film fra kamera"
        playFilmFromMedia = "Afspil film fra mediafil"

        settings = "Indstillinger"
        language = "Sprog"
        followingQuestions = "Følgende spørgsmål"
        playFilm = "Afspil film"

        help = "Hjælp"
        about = "Om GARTEDOR"
        userManual = "Brugermanual"
        obrolia = "Vores websted"

        physicallyDemandingSituation = "Fysisk belastende situation"
        workMoment = "Arbejdsmoment"
        HowOftenDoesThisSituationOccur = "Hvor ofte opstår denne situtation"
        hour = "time"
        minute = "minut"
        day = "dag"
        week = "uge"
        comment = "Kommentar"
        ' Each line in a language sub is an independent field write. Where background sits within
        ' the sub has no effect on the result.
        background = "Baggrund"

        cancel = "Afbryd"
        psychosocialAsWell = "Også psy"
        save = "Gem"
        psychosocialDemandingSituation = "Psykisk belastende situation"
        physicalAsWell = "Også fys"
        somethingElse = "Andet"

        savedSituation = "Gem situation"
        savedSituations = "Gemte situationer"
        situationNo = "Situation nr"
        subject = "Forsøgsperson"
        placeOfWork = "Arbejsplads"
        date_ = "Dato"
        positionOnTape = "Position på film"
        frequency = "Frekvens"
        bodyRegions = "Kropsområder"
        answers = "Spøgsmål og svar"
        next_ = "Næste"
        previous = "Foregående"
        edit = "Rediger"

        editSituation = "Rediger situation"

        right = "højre"
        left = "venstre"
        neck = "nakke"
        back = "ryg"
        lowerBack = "lænd"
        shoulder = "skulder"
        elbow = "albue"
        hand = "hånd"
        hib = "hofte"
        knee = "knæ"
        foot = "fod"

        nothingAtAll = "Ingenting"
        level05 = "Meget, meget svag (knapt mærkbar)"
        level1 = "Meget svag"
        level2 = "Svag (let)"
        level3 = "Moderat"
        level4 = "Stærk"
        level5 = "Stærkere (ganske kraftig)"
        level7 = "Meget stærk"
        level10 = "Meget, meget stærk, (næsten max)"
        maximal = "Maksimal"

        age = "Alder"
        numberOfPages = "Antal sider"
        numberOfSituations = "Antal situationer"

        all = "Alle"
        data = "Data"
        print = "Udskriv"
        preview = "Gennemse"
        exportToMsWord = "Eksporter til MS Word"

        typeOfWork = "Type af arbejde"
        degreeOfPain = "Grad af ubehag i"
        ok = "Ok"
        type = "Type"
        deleteSituation = "Fjern situation"
        areYouSure = "Er du sikker"
        filmanalyze = "Filmanalyse"
        opened = "Rediger"

        physical = "Fysisk"
        psychosocial = "Psykisk"
        anythingElse = "Andet"

        cameraError = "Kamera fejl"
        checkCameraConnection = "Kontroller kameraets tilslutning"
        msExcelIsNotAvailable = "MS Excel er ikke tilgængelig "
        msExcelError = "fejl i MS Excel "
        msWordIsNotAvailable = "MS Word er ikke tilgængelig"
        msWordError = "Fejl i MS Word"

        openGartedorFile = "Åbn GARTEDOR Fil"
        saveGartedorFile = "Gem GARTEDOR Fil"
        openMediaFile = "Åbn Mediafil"

        fileNotSaved = "Filen er ikke gemt"
        doYouWantToSave = "Vil du gemme ?"
        saveAs = "Gem som"

        ' done here is 'Gemt'. In the other subs it is a completion word or 'Ok'.
        done = "Gemt"

        openGartedorFilesForMsExcel = "Vælg gartedor filer som skal eksporteres (flere filer kan vælges)"

        get_ = "Hent seneste"
        printSituation = "Udskriv situtation"
        previewSituation = "Gennemse situation"
        unsaved = "Ikke gemt"


        new_ = "Ny"


        filminfo = "Person- og arbejdsinformation"
        niwl = "Dorlevo"
        fastrewind = "Spol tilbage"
        fastforward = "Spol fremad"
        stop_ = "Stop"
        play = "Afspil"
        pause = "Pause"
        steprewind = "En billedramme bagud"
        stepforward = "En billedramme fremad"

        noSituation = "Ingen situation"


        ' This aboutMethod text is shorter than the Swedish one. It ends after the sentence on
        ' saving situations and printing a report, and it covers no checklist.
        aboutMethod = "GARTEDOR er en metode som lader den ansattes egen viden om sit arbejde komme ind både ved problemidentificering og i løsningsforslag. GARTEDOR bruges med et digital video kamera, et så kaldt DV-kamera, tilsluttet til en bærbar PC. Først videofilmes en person i sit daglige arbejde. Den som filmes (det kan også være en gruppe) identificerer og analyserer fysisk såvel som psykiske belastende arbejdssituationer. Ved fysisk belastande situationer markerer man de kroppsområder,hvor man føler ubehag samt graden af ubehag ved hver kropsdel. Situationerne gemmes i en database og en rapport kan enkelt udskrives."

        saveFilmSequence = "Gem filmsekvens"
        deleteFilmSequence = "Slet filmsekvens"
        ' As in french(), these six labels are cleared to "" rather than left with the previous
        ' language's text.
        bodyPictureInfo = ""
        nextSit = ""
        prevSit = ""
        firstSit = ""
        lastSit = ""
        expertButton = ""

    End Sub

    ''' <summary>
    ''' Loads the Finnish texts, with the same partial coverage as french() and Danish(). The
    ''' extended, expert, body-region question, QEC, menuExpert and comHL fields, saveImage and
    ''' conclusion are not assigned here. They carry over from whichever language sub ran before.
    ''' </summary>
    Shared Sub finnish()
        file = "Tiedosto"
        background = "Tausta"
        open = "Avaa"
        quit = "Lopeta"
        exportToExcel = "Vie MS Exceliin"
        delete = "Poista"


        fromCamera = "Kamerasta"
        fromMediafile = "Mediatiedostosta"
        playFilmFromCamera = "Toista kamerasta"
        playFilmFromMedia = "Toista mediatiedostosta"

        settings = "Asetukset"
        language = "Kieli"
        followingQuestions = "Lisäkysymykset"
        playFilm = "Toista"

        help = "Ohje"
        about = "VIDARista"
        userManual = "Käyttöohje"
        obrolia = "Verkkosivustomme"


        physicallyDemandingSituation = "Ruumiillinen rasitus"
        workMoment = "Tehtävä"
        HowOftenDoesThisSituationOccur = "Kuinka usein tilanne esiintyy?"
        hour = "tunti"
        minute = "minuutti"
        day = "päivä"
        week = "viikko"
        comment = "Kommentti"

        cancel = "Peruuta"
        psychosocialAsWell = "Myös henk"
        save = "Tallenna"


        psychosocialDemandingSituation = "Henkinen rasitus"

        physicalAsWell = "Myös ruum"
        somethingElse = "Muuta"

        savedSituation = "Tallennettu tilanne"
        savedSituations = "Tallennetut tilanteet"
        situationNo = "Tilanne numero"
        subject = "Henkilön nimi"
        placeOfWork = "Työpaikka"
        date_ = "Päivämäärä"
        positionOnTape = "Sijainti videolla"
        frequency = "Esiintymistaajuus"
        bodyRegions = "Ruumiinosat"
        answers = "Kysymykset ja vastaukset"
        previous = "Edellinen"
        next_ = "Seuraava"
        edit = "Muokkaa"

        editSituation = "Muokkaa tilannetta"

        right = "oikea"
        left = "vasen"
        neck = "niska"
        back = "selkä"
        lowerBack = "alaselkä"
        shoulder = "olkapää"
        elbow = "kyynärpää"
        hand = "käsi"
        hib = "lonkka"
        knee = "polvi"
        foot = "jalka"

        nothingAtAll = "Ei lainkaan"
        level05 = "Erittäin heikko"
        level1 = "Hyvin heikko"
        level2 = "Heikko"
        level3 = "Keskitaso"
        level4 = "Jokseenkin voimakas"
        level5 = "Voimakas"
        level7 = "Todella voimakas"
        level10 = "Erittäin voimakas"
        maximal = "maksimaalinen"

        age = "Ikä"
        numberOfPages = "Sivujen lukumäärä"
        numberOfSituations = "Tilanteiden lukumäärä"

        all = "Kaikki"
        data = "Data"
        print = "Tulosta"
        preview = "Esikatsele"
        exportToMsWord = "Vie MS Wordiin"

        typeOfWork = "Työn tyyppi"
        degreeOfPain = "Epämukavuuden aste"
        ok = "Ok"
        type = "Tyyppi"
        deleteSituation = "Poista tilanne"
        areYouSure = "Oletko varma"
        filmanalyze = "Videofilmin"
        opened = "Muokkaus"

        physical = "Ruumiillinen"
        psychosocial = "Henkinen"
        anythingElse = "Jotain muuta"

        cameraError = "Virhe kamerassa"
        checkCameraConnection = "Tarkista, että kamera on oikein kytketty"
        msExcelIsNotAvailable = "MS Excel ei ole saatavilla"
        msExcelError = "MS Excel virhe"
        msWordIsNotAvailable = "MS Word ei ole saatavilla"
        msWordError = "MS Word virhe"

        openGartedorFile = "Avaa GARTEDOR -tiedosto"
        saveGartedorFile = "Tallenna GARTEDOR -tiedosto"
        openMediaFile = "Avaa mediatiedosto"

        fileNotSaved = "Tiedostoa ei ole tallennettu"
        doYouWantToSave = "Haluatko tallentaa tiedoston"
        saveAs = "Tallenna nimellä"

        done = "Valmis"

        ' The & _ continuation joins the two literals around vbTab. The resulting text therefore
        ' contains a tab character before "yhden", and it is still a single string.
        openGartedorFilesForMsExcel = "Valitse MS Exceliin vietävät .vid -tiedostot (useamman kuin " & vbTab & _
        "yhden voi valita kerralla)"

        ' get_ and previous both read 'Edellinen' in finnish(), so in Finnish the two texts are
        ' identical, while every other sub gives them different words.
        get_ = "Edellinen"
        printSituation = "Tulosta tilanne"
        previewSituation = "Esikatsele tilanne"
        unsaved = "Tallentamaton"


        new_ = "Uusi"

        filminfo = "Henkilö- ja työinformaatio"
        niwl = "SolleLix"
        fastrewind = "Nopea kelaus taaksepäin"
        fastforward = "Nopea kelaus eteenpäin"
        stop_ = "Pysäytä"
        play = "Toista"
        pause = "Tauko"
        steprewind = "Askel taaksepäin"
        stepforward = "Askel eteenpäin"

        noSituation = "Ei tilannetta"


        aboutMethod = "GARTEDOR toimii (kannettavassa) PC:ssä, johon on kytketty digitaalinen videokamera (DV). Ennen menetelmän käyttöä henkilöstölle kerrotaan siitä. Sitten työntekijää kuvataan videolle tekemässä päivittäistä työtään. Kuvatun filmin tarkastelun aluksi työntekijälle kerrotaan jälleen menetelmästä, erityisesti siitä, mitä tapahtuu kun painikkeita Ruumiillinen tai Henkinen painetaan filmin pysäyttämiseksi näitä vastaavissa rasitustilanteissa. Seuraavaksi työntekijä (kyseessä voi olla myös ryhmä) näkee nauhoitteen itsestään työssään, valitsee tilanteen painamalla asiaankuuluvaa painiketta ja arvioi rasitustilan. Kun ruumiillinen rasitustilanne on tunnistettu, video jää pysäytyskuvaksi, kuva tallennetaan ja merkitään yksi tai useampia ruumiinosia, joihin nykyinen tilanne aiheuttaa epämukavuutta. Jokaista merkittyä ruumiinosaa kohti merkitään arvo Borgin CR-10 asteikolta. Kun henkinen rasitustilanne on tunnistettu, näkyy kysymys Mikä on rasittavaa tässä tilanteessa?. Valittavana on yksi tai useita tarkentavia vastausvaihtoehtoja. Tilanteet tallennetaan kiintolevylle. Arviointien jälkeen voidaan heti vaivattomasti tulostaa raportti."

        saveFilmSequence = "Tallenna videoleike"
        deleteFilmSequence = "Poista videoleike"
        ' As in french() and Danish(), these six labels are set to "", so none of them keeps text
        ' from the language chosen before.
        bodyPictureInfo = ""
        nextSit = ""
        prevSit = ""
        firstSit = ""
        lastSit = ""
        expertButton = ""

    End Sub

    ''' <summary>
    ''' Fields declared without an initializer are Nothing until a language sub runs. Code that
    ''' reads one before that gets Nothing, not an empty string.
    ''' </summary>
    Public Shared background As String
    ''' <summary>
    ''' These Public Shared fields are read as Text_.file and so on. Because they are fields and not
    ''' read-only properties, any code can also assign them, and such a write is overwritten the
    ''' next time a language sub sets that field.
    ''' </summary>
    Public Shared file As String
    Public Shared open As String
    Public Shared quit As String
    Public Shared exportToExcel As String
    Public Shared delete As String
    Public Shared fromCamera As String
    Public Shared fromMediafile As String
    Public Shared playFilmFromCamera As String
    Public Shared playFilmFromMedia As String
    Public Shared settings As String
    Public Shared language As String
    Public Shared followingQuestions As String
    Public Shared playFilm As String
    Public Shared help As String
    Public Shared about As String
    Public Shared userManual As String
    Public Shared obrolia As String
    ''' <summary>
    ''' dashes is the only field with an initializer that no language sub ever assigns. It holds
    ''' "-----" from the class's first use onward, whatever language is loaded.
    ''' </summary>
    Public Shared dashes As String = "-----"
    Public Shared physicallyDemandingSituation As String
    Public Shared workMoment As String
    Public Shared HowOftenDoesThisSituationOccur As String
    Public Shared hour As String
    Public Shared minute As String
    Public Shared day As String
    Public Shared week As String
    Public Shared comment As String
    Public Shared cancel As String
    Public Shared psychosocialAsWell As String
    Public Shared save As String
    Public Shared psychosocialDemandingSituation As String
    Public Shared physicalAsWell As String
    Public Shared somethingElse As String
    Public Shared savedSituation As String
    Public Shared savedSituations As String
    Public Shared situationNo As String
    Public Shared subject As String
    Public Shared placeOfWork As String
    Public Shared date_ As String
    Public Shared positionOnTape As String
    Public Shared frequency As String
    Public Shared bodyRegions As String
    Public Shared answers As String
    Public Shared previous As String
    Public Shared next_ As String
    Public Shared edit As String
    Public Shared editSituation As String
    Public Shared right As String
    Public Shared left As String
    Public Shared neck As String
    Public Shared back As String
    Public Shared lowerBack As String
    Public Shared shoulder As String
    Public Shared elbow As String
    Public Shared hand As String
    Public Shared hib As String
    Public Shared knee As String
    Public Shared foot As String
    Public Shared nothingAtAll As String
    Public Shared level05 As String
    Public Shared level1 As String
    Public Shared level2 As String
    Public Shared level3 As String
    Public Shared level4 As String
    Public Shared level5 As String
    Public Shared level7 As String
    Public Shared level10 As String
    Public Shared maximal As String
    Public Shared age As String
    Public Shared numberOfPages As String
    Public Shared numberOfSituations As String
    Public Shared all As String
    Public Shared data As String
    Public Shared print As String
    Public Shared preview As String
    Public Shared exportToMsWord As String
    Public Shared typeOfWork As String
    Public Shared degreeOfPain As String
    Public Shared ok As String
    Public Shared type As String
    Public Shared deleteSituation As String
    Public Shared areYouSure As String
    Public Shared filmanalyze As String
    Public Shared opened As String
    Public Shared physical As String
    Public Shared psychosocial As String
    Public Shared anythingElse As String
    Public Shared cameraError As String
    Public Shared checkCameraConnection As String
    Public Shared msExcelIsNotAvailable As String
    Public Shared msExcelError As String
    Public Shared msWordIsNotAvailable As String
    Public Shared msWordError As String
    Public Shared openGartedorFile As String
    Public Shared saveGartedorFile As String
    Public Shared openMediaFile As String
    Public Shared fileNotSaved As String
    Public Shared doYouWantToSave As String
    Public Shared saveAs As String
    Public Shared saveImage As String
    Public Shared done As String
    Public Shared openGartedorFilesForMsExcel As String
    Public Shared get_ As String
    Public Shared printSituation As String
    Public Shared previewSituation As String
    Public Shared unsaved As String
    Public Shared new_ As String
    Public Shared filminfo As String
    Public Shared niwl As String
    Public Shared fastrewind As String
    Public Shared fastforward As String
    Public Shared stop_ As String
    Public Shared play As String
    Public Shared pause As String
    Public Shared steprewind As String
    Public Shared stepforward As String
    Public Shared noSituation As String
    Public Shared aboutMethod As String
    Public Shared saveFilmSequence As String
    Public Shared deleteFilmSequence As String
    Public Shared bodyPictureInfo As String
    Public Shared conclusion As String
    Public Shared nextSit As String
    Public Shared prevSit As String
    Public Shared firstSit As String
    Public Shared lastSit As String
    Public Shared expertButton As String

    'utökade frågor
    Public Shared extendedPanelSituationTab As String
    Public Shared extendedPanelGeneralTab As String

    ''' <summary>
    ''' Both swedish() and english() assign all eight questions together with their answer and
    ''' report fields. Adding a question means adding its declarations here and its assignments in
    ''' both subs.
    ''' </summary>
    Public Shared extendedQ1 As String
    Public Shared extendedQ2 As String
    Public Shared extendedQ3 As String
    Public Shared extendedQ4 As String
    Public Shared extendedQ5 As String
    Public Shared extendedQ6 As String
    Public Shared extendedQ7 As String
    Public Shared extendedQ8 As String

    Public Shared extendedA11 As String
    Public Shared extendedA12 As String
    Public Shared extendedA13 As String
    Public Shared extendedA14 As String
    Public Shared extendedA21 As String
    Public Shared extendedA22 As String
    Public Shared extendedA23 As String

    Public Shared extendedA31 As String
    Public Shared extendedA32 As String
    Public Shared extendedA33 As String

    Public Shared extendedA41 As String
    Public Shared extendedA42 As String

    Public Shared extendedA51 As String
    Public Shared extendedA52 As String
    Public Shared extendedA53 As String

    Public Shared extendedA61 As String
    Public Shared extendedA62 As String
    Public Shared extendedA63 As String

    Public Shared extendedA71 As String
    Public Shared extendedA72 As String
    Public Shared extendedA73 As String

    Public Shared extendedA81 As String
    Public Shared extendedA82 As String
    Public Shared extendedA83 As String
    Public Shared extendedA84 As String


    ''' <summary>
    ''' Report fields match panel fields one for one: eight question prefixes, extendedQ1report to
    ''' extendedQ8report, and twenty-five answer texts, the same count as extendedA11 to
    ''' extendedA84.
    ''' </summary>
    Public Shared extendedQ1report As String
    Public Shared extendedQ2report As String
    Public Shared extendedQ3report As String
    Public Shared extendedQ4report As String
    Public Shared extendedQ5report As String
    Public Shared extendedQ6report As String
    Public Shared extendedQ7report As String
    Public Shared extendedQ8report As String

    Public Shared extendedA11report As String
    Public Shared extendedA12report As String
    Public Shared extendedA13report As String
    Public Shared extendedA14report As String
    Public Shared extendedA21report As String
    Public Shared extendedA22report As String
    Public Shared extendedA23report As String

    Public Shared extendedA31report As String
    Public Shared extendedA32report As String
    Public Shared extendedA33report As String

    Public Shared extendedA41report As String
    Public Shared extendedA42report As String

    Public Shared extendedA51report As String
    Public Shared extendedA52report As String
    Public Shared extendedA53report As String

    Public Shared extendedA61report As String
    Public Shared extendedA62report As String
    Public Shared extendedA63report As String

    Public Shared extendedA71report As String
    Public Shared extendedA72report As String
    Public Shared extendedA73report As String

    Public Shared extendedA81report As String
    Public Shared extendedA82report As String
    Public Shared extendedA83report As String
    Public Shared extendedA84report As String


    Public Shared extendedHead1 As String
    Public Shared extendedHead2 As String
    Public Shared expertHead1 As String
    Public Shared expertHead2 As String

    ''' <summary>
    ''' The back group has thirteen fields: a head, four question texts and eight answers. It is the
    ''' only body group with a question split into backQ21 to backQ23, and it has two separate
    ''' answer sets, backA2n and backA3n.
    ''' </summary>
    Public Shared backHead As String
    Public Shared backQ1 As String
    Public Shared backQ21 As String
    Public Shared backQ22 As String
    Public Shared backQ23 As String
    Public Shared backA11 As String
    Public Shared backA12 As String
    Public Shared backA13 As String
    Public Shared backA21 As String
    Public Shared backA22 As String
    Public Shared backA31 As String
    Public Shared backA32 As String
    Public Shared backA33 As String
    ''' <summary>
    ''' These initializers run once, when the class is first used. Until a language sub runs, these
    ''' report fields already hold Swedish text while every other field is Nothing. swedish() and
    ''' english() overwrite them. french(), Danish() and finnish() never assign them, so after one
    ''' of those the fields keep either this Swedish text or whatever the last full language left.
    ''' </summary>
    Public Shared backReportA12 As String = "Ryggen är något böjd/ vriden eller sidoböjd."
    Public Shared backreportA13 As String = "Ryggen är kraftigt böjd vriden eller sidoböjd."

    Public Shared shoulderReportA12 As String = "Händerna är i brösthöjd."
    Public Shared shoulderReportA13 As String = "Händerna är i eller över axelhöjd."

    Public Shared shoulderReportA22 As String = "Skuldra/arm-rörelserna är frekventa (regelbundna rörelser med pauser."
    Public Shared shoulderReportA23 As String = "Skuldra/arm-rörelserna är mycket frekventa (näst intill kontinuerligt)."


    Public Shared handReportA12 As String = "Momentet utförs med devierad eller böjd handled."

    Public Shared handReportA22 As String = "Samma rörelsemönster upprepas 11-20 ggr/minut."
    Public Shared handReportA23 As String = "Samma rörelsemönster upprepas >20 ggr/minut."

    Public Shared neckReportA12 As String = "Nacken/huvudet är ibland böjt eller vridet under momentet."
    Public Shared neckReportA13 As String = "Nacken/huvudet är kontinuerligt böjt eller vridet under momentet."

    ''' <summary>
    ''' Unlike the report sentences just above, the hand, neck and shoulder heads, questions and
    ''' answers have no initializer. They stay Nothing until swedish() or english() runs, even after
    ''' french(), Danish() or finnish().
    ''' </summary>
    Public Shared handHead As String
    Public Shared handQ1 As String
    Public Shared handQ2 As String
    Public Shared handA11 As String
    Public Shared handA12 As String
    Public Shared handA21 As String
    Public Shared handA22 As String
    Public Shared handA23 As String
    Public Shared neckHead As String
    Public Shared neckQ1 As String
    Public Shared neckA11 As String
    Public Shared neckA12 As String
    Public Shared neckA13 As String
    Public Shared shoulderHead As String
    Public Shared shoulderQ1 As String
    Public Shared shoulderQ2 As String
    Public Shared shoulderA11 As String
    Public Shared shoulderA12 As String
    Public Shared shoulderA13 As String

    Public Shared shoulderA21 As String
    Public Shared shoulderA22 As String
    Public Shared shoulderA23 As String
    ''' <summary>
    ''' qecScore1 to qecScore3, page and the qeclevel fields have no initializer either, and only
    ''' swedish() and english() assign them.
    ''' </summary>
    Public Shared qecScore1 As String
    Public Shared qecScore2 As String
    Public Shared qecScore3 As String
    Public Shared page As String
    Public Shared qeclevel1 As String
    Public Shared qeclevel2 As String
    Public Shared qeclevel3 As String
    Public Shared qeclevel4 As String
    Public Shared menuExpert As String
    Public Shared menuExpertOff As String
    Public Shared comHL1 As String
    Public Shared comHL2 As String
    Public Shared comHL3 As String
    Public Shared comHL4 As String

End Class
