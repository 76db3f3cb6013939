' Picks one entry at random from a fixed set of riddles or facts and has the Peedy character speak
' it. Both public functions share one lazily created Agent and character pair held in fields, plus
' one Random built in the constructor, so whichever function is called first loads the character
' and later calls to either reuse it. A riddle is a question, a two-second blocking pause, then
' the answer, while a fact is a single Speak call. Both functions always return 0.
Imports System.Threading

''' <summary>
''' Makes the Microsoft Agent character Peedy tell a random riddle or read out a random fact. The
''' first public call loads the character, and each call speaks one randomly picked entry.
''' </summary>
Public Class FactJokeUtils

    ''' <summary>
    ''' Stays Nothing until the first tellJoke or tellFact call. Its Nothing test is the only thing
    ''' that decides whether to connect and load, so resetting it would make the next call create
    ''' and load everything again.
    ''' </summary>
    Dim PeedyController As AgentObjects.Agent
    ''' <summary>
    ''' Assigned only in the load blocks, right after PeedyController, so it can be used only once
    ''' one of those blocks has run. Every Speak call in both functions goes through it.
    ''' </summary>
    Dim Peedy As AgentObjects.IAgentCtlCharacter

    ''' <summary>
    ''' One generator created per instance and shared by both functions, so successive picks come
    ''' from a single sequence.
    ''' </summary>
    Public rn As System.Random

    Public Sub New()
        rn = New System.Random()
    End Sub

    ''' <summary>
    ''' Declared without a return type, so it returns Object. The value is always a boxed 0 and does
    ''' not say which riddle was told.
    ''' </summary>
    Public Function tellJoke()
        ' The Agent is created on the first call only, of this function or tellFact; later calls
        ' reuse it and its loaded character.
        If PeedyController Is Nothing Then
            PeedyController = New AgentObjects.Agent

            ' Set before Characters.Load so the control is connected when the character is
            ' requested.
            PeedyController.Connected = True
            ' Loads the file under the ID "Peedy". The lookup on the next line uses the same ID,
            ' so the two strings must be changed together.
            PeedyController.Characters.Load("Peedy", "Peedy.acs")
            Peedy = PeedyController.Characters.Character("Peedy")
        End If
        Dim j As Integer
        ' Random.Next excludes its upper bound, so j runs from 1 to 28, one value per riddle
        ' below. Adding a riddle means raising 29 to 30 and adding a matching If j = 29 block.
        j = rn.Next(1, 29)

        ' These are separate If blocks rather than ElseIf, but j holds a single value, so exactly
        ' one block runs. For example, with j = 5 only the pony riddle is spoken.
        If j = 1 Then

            Peedy.Speak("Where do pencils go for vacation?")
            ' Thread.Sleep blocks the calling thread for two seconds to put a gap between the
            ' question and the punchline. If this is called on the UI thread, the window stops
            ' responding for that time. Every riddle except j = 11 uses the same pattern.
            Thread.Sleep(2000)
            Peedy.Speak("Pencil-vania!")

        End If

        If j = 2 Then

            Peedy.Speak("What do you call cheese that's not yours?")
            Thread.Sleep(2000)
            Peedy.Speak("Nacho cheese!")

        End If

        If j = 3 Then

            Peedy.Speak("Why did the boy bring a ladder to school?")
            Thread.Sleep(2000)
            Peedy.Speak("He wanted to go to high school!")

        End If

        If j = 4 Then

            Peedy.Speak("What did 0 say to 8?")
            Thread.Sleep(2000)
            Peedy.Speak("Nice belt!")

        End If

        If j = 5 Then

            Peedy.Speak("Why couldn't the pony sing himself a lullaby?")
            Thread.Sleep(2000)
            Peedy.Speak("He was a little hoarse!")

        End If

        If j = 6 Then

            Peedy.Speak("Which flower talks the most?")
            Thread.Sleep(2000)
            Peedy.Speak("Tulips, because they have two lips!")

        End If

        If j = 7 Then

            Peedy.Speak("A man arrived in a small town on Friday. He stayed for two days and left on Friday. How is this possible?")
            Thread.Sleep(2000)
            Peedy.Speak("His horse's name is Friday!")

        End If

        If j = 8 Then

            Peedy.Speak("What do elves learn in school?")
            Thread.Sleep(2000)
            Peedy.Speak("The elf-abet!")

        End If

        If j = 9 Then

            Peedy.Speak("Why did the girl smear peanut butter on the road?")
            Thread.Sleep(2000)
            Peedy.Speak("To go with the traffic jam!")

        End If

        If j = 10 Then

            Peedy.Speak("What did the mushroom say to the fungus?")
            Thread.Sleep(2000)
            Peedy.Speak("You're a fun guy [fungi]!")

        End If

        If j = 11 Then

            ' This entry is a two-line story rather than a question, so there is no pause between
            ' its two Speak calls.
            Peedy.Speak("After many years, a prisoner is finally released. He runs around yelling, ""I'm free! I'm free!""")
            Peedy.Speak("A little kid walks up to him and says, ""So what? I'm 4.""")

        End If

        If j = 12 Then

            Peedy.Speak("Why does a chicken coop have two doors?")
            Thread.Sleep(2000)
            Peedy.Speak("If it had four, it would be a chicken sedan!")

        End If

        If j = 13 Then

            Peedy.Speak("What do you call an old snowman?")
            Thread.Sleep(2000)
            Peedy.Speak("Water!")

        End If

        If j = 14 Then

            Peedy.Speak("Which dinosaur knew the most words?")
            Thread.Sleep(2000)
            Peedy.Speak("The thesaurus!")

        End If

        If j = 15 Then

            Peedy.Speak("Why did the banana go to the hospital?")
            Thread.Sleep(2000)
            Peedy.Speak("Because he wasn’t peeling well!")

        End If

        If j = 16 Then

            Peedy.Speak("What’s the slipperiest country?")
            Thread.Sleep(2000)
            Peedy.Speak("Greece!")

        End If

        If j = 17 Then

            Peedy.Speak("Why are the floors of basketball courts always so damp?")
            Thread.Sleep(2000)
            Peedy.Speak("The players dribble a lot!")

        End If

        If j = 18 Then

            Peedy.Speak("Where are cars most likely to get flat tires?")
            Thread.Sleep(2000)
            Peedy.Speak("At forks in the road!")

        End If

        If j = 19 Then

            Peedy.Speak("What is the world’s longest punctuation mark?")
            Thread.Sleep(2000)
            Peedy.Speak("The hundred yard dash!")

        End If

        If j = 20 Then

            Peedy.Speak("What kind of phones do people in jail use?")
            Thread.Sleep(2000)
            Peedy.Speak("Cell phones!")

        End If

        If j = 21 Then

            Peedy.Speak("What did one egg say to the other egg?")
            Thread.Sleep(2000)
            Peedy.Speak("You crack me up!")

        End If

        If j = 22 Then

            Peedy.Speak("Why was the woman fired from the car assembly line?")
            Thread.Sleep(2000)
            Peedy.Speak("She was caught taking a brake!")

        End If

        If j = 23 Then

            Peedy.Speak("Why did the kid throw the butter out the window?")
            Thread.Sleep(2000)
            Peedy.Speak("He wanted to see a butterfly!")

        End If

        If j = 24 Then

            Peedy.Speak("How does the ocean say hello?")
            Thread.Sleep(2000)
            Peedy.Speak("It waves!")

        End If

        If j = 25 Then

            Peedy.Speak("Which runs faster, hot or cold water?")
            Thread.Sleep(2000)
            Peedy.Speak("Hot, because you can catch cold!")

        End If

        If j = 26 Then

            Peedy.Speak("What do you call a fairy who doesn’t take a bath?")
            Thread.Sleep(2000)
            Peedy.Speak("Stinker Bell!")

        End If

        If j = 27 Then

            Peedy.Speak("Why did the melon jump into the lake?")
            Thread.Sleep(2000)
            Peedy.Speak("It wanted to be a watermelon!")

        End If

        If j = 28 Then

            Peedy.Speak("What do you call a king who is only 12 inches tall?")
            Thread.Sleep(2000)
            Peedy.Speak("A ruler!")

        End If

        ' The return value is a constant, so a caller can use this function only for its effect of
        ' speaking.
        Return 0

    End Function

    ''' <summary>
    ''' Returns Object with a constant 0, the same way tellJoke does.
    ''' </summary>
    Public Function tellFact()
        ' Repeats tellJoke's load block against the same fields. Whichever function runs first
        ' does the loading, so if the character name or file changes, both blocks must be updated
        ' together.
        If PeedyController Is Nothing Then
            PeedyController = New AgentObjects.Agent

            PeedyController.Connected = True
            PeedyController.Characters.Load("Peedy", "Peedy.acs")
            Peedy = PeedyController.Characters.Character("Peedy")
        End If
        Dim j As Integer
        ' The upper bound is excluded, so j runs from 1 to 21, matching the If blocks below.
        ' Adding a fact means raising 22 by one along with the new block.
        j = rn.Next(1, 22)

        ' Each fact is a single Speak call with no pause, so unlike tellJoke this function never
        ' sleeps.
        If j = 1 Then
            Peedy.Speak("While Santa’s sleigh seems to make pit stops the world over, he might need to cross Saudi Arabia off his to-do list. According to law, the country bans anything and everything having to do with Christmas, including putting up Christmas lights and trees.")
        End If

        If j = 2 Then
            Peedy.Speak("Dr. Seuss (Theodor Seuss Geisel) proposed to his wife on the back of a motorcycle. When she said yes he accidentally ran into a ditch!")
        End If

        If j = 3 Then
            Peedy.Speak("The white part of an egg is called the ""albumen.""")
        End If

        If j = 4 Then
            Peedy.Speak("The black pirate flag known as the ""Jolly Roger"" was originally a bright red French ""surrender-or-die"" banner known as the ""Jolie Rouge.""")
        End If

        If j = 5 Then
            Peedy.Speak("The New Valley Project, an irrigation enterprise in Western Egypt, has managed to transform 500,000 acres of dry desert into farmable land.")
        End If

        If j = 6 Then
            Peedy.Speak("Cleopatra had a special lipstick made for her, consisting of crushed ants and deep red carmine beetles.")
        End If

        If j = 7 Then
            Peedy.Speak("100,000,000,000 solar neutrinos pass through every square inch of your body every second.")
        End If

        If j = 8 Then
            Peedy.Speak("About half the geysers on Earth are located in Yellowstone National Park.")
        End If

        If j = 9 Then
            Peedy.Speak("Only one U.S. coin — the zinc-coated steel penny produced during World War II — can be picked up by a magnet.")
        End If

        If j = 10 Then
            Peedy.Speak("Editor Bennett Cerf challenged Dr. Seuss to write a book containing exactly 50 words. The result? Green Eggs and Ham.")
        End If

        If j = 11 Then
            Peedy.Speak("M&M’s stands for ""Mars & Murrie’s,"" the last names of the candy’s founders.")
        End If

        If j = 12 Then
            Peedy.Speak("The proper name for a crash test dummy is Anthropomorphic Test Device. The first one was developed for the Air Force, not the automobile industry, and was used to test ejection seats.")
        End If

        If j = 13 Then
            Peedy.Speak("The proper name for a crash test dummy is Anthropomorphic Test Device. The first one was developed for the Air Force, not the automobile industry, and was used to test ejection seats.")
        End If

        If j = 14 Then
            Peedy.Speak("Mustard's name is a contraction of the Latin mustum ardens, meaning ""burning wine.""")
        End If

        If j = 15 Then
            Peedy.Speak("In 1912, Kazimierz (Casimir) Funk discovered the first vitamin, Niacin (or vitamin B3).")
        End If

        If j = 16 Then
            Peedy.Speak("Though the Ford Mustang uses a mustang pony as its logo, the car was actually named after the P-51 Mustang, a fighter plane from World War II.")
        End If

        If j = 17 Then
            Peedy.Speak("Giant squids have been known to feast on baby whales.")
        End If

        If j = 18 Then
            Peedy.Speak("The first president to earn a PhD was Woodrow Wilson.")
        End If

        If j = 19 Then
            Peedy.Speak("Pepsi-Cola was originally called ""Brad’s Drink.""")
        End If

        If j = 20 Then
            Peedy.Speak("Delaware is the only state that does not have a National Park.")
        End If

        If j = 21 Then
            Peedy.Speak("A day on Mercury is longer than its year.")
        End If

        ' The result is constant here too and carries nothing about which fact was spoken.
        Return 0

    End Function


End Class
