''' <summary>
''' Rolls a random non-player character and writes it to a text character sheet. Callers fill the
''' public properties from the update* functions, set Level, then call GetTraits and then
''' CalculateTraits, and finally PrintSheet. Many of the rollers read the module-level NPCMod.NPC
''' rather than Me. Gender must be set there before updateHeight and updateWeight, Age before
''' updateMilitaryBranch, and MilitaryBranch before updateMilitaryRank. updateHeight and
''' updateWeight leave one-letter codes in _PhysiqueHeight and _PhysiqueWeight. updatePhysique joins
''' those codes with primaryTraits(0), so it must run after both of them and after GetTraits.
''' </summary>
Public Class NonPlayerCharacter
    Private _Level As Integer
    Private _Physique As String
    Private _Name As String
    Private _Bureau As String
    Private _Gender As String
    Private _HairColor As String
    Private _EyeColor As String
    Private _Handedness As String
    Private _Race As String
    Private _Height As String
    Private _Weight As String
    Private _MilitaryBranch As String
    Private _MilitaryRank As String
    Private _Age As String
    Private _Glasses As String
    Private _PercentLossGlasses As String
    Private _NumberofWeapons As Short
    ''' <summary>
    ''' One-letter weight class left by updateWeight: "L", "A" or "H". updatePhysique reads it as
    ''' the middle letter of its lookup key.
    ''' </summary>
    Private _PhysiqueWeight As Char
    ''' <summary>
    ''' One-letter height class left by updateHeight: "S", "A" or "T". updatePhysique reads it as
    ''' the first letter of its lookup key.
    ''' </summary>
    Private _PhysiqueHeight As Char
    Private _NumOfAOKs As Integer
    Private _NumOfLanguages As Integer
    Private _PrimaryLanguage As Integer
    ''' <summary>
    ''' Indexed by DieRoll(10) - 1, so each of the ten entries is equally likely. Used only when
    ''' updateHeight's first d10 is 1; larger drops sit at the low indexes.
    ''' </summary>
    Private heightDecrements() As Short = {8, 7, 6, 5, 4, 4, 3, 3, 2, 2}
    ''' <summary>
    ''' Indexed the same way as heightDecrements, but only when updateHeight's first d10 is 10. The
    ''' value is added to the base height, giving 3 to 7 extra inches.
    ''' </summary>
    Private heightIncrements() As Short = {3, 3, 3, 4, 4, 4, 5, 5, 6, 7}
    ''' <summary>
    ''' Six slots, 0 to 5. PrintSheet labels them Physical Strength, Charm, Willpower, Courage,
    ''' Knowledge and Coordination in that order. GetTraits fills them and CalculateTraits reads
    ''' them.
    ''' </summary>
    Public primaryTraits(5) As Integer
    ''' <summary>
    ''' CalculateTraits writes slots 0 to 10 and PrintSheet prints the same eleven. The array is
    ''' declared with upper bound 11, so it has one more slot than either of them uses.
    ''' </summary>
    Public secondaryTraits(11) As Integer
    ''' <summary>
    ''' Slots 0 to 2 hold Perception, Hand to Hand Combat Value and Surprise Value, as PrintSheet
    ''' labels them. CalculateTraits derives them from the primary and secondary traits.
    ''' </summary>
    Public tertiaryTraits(3) As Integer
    ''' <summary>
    ''' PrintSheet reads languages and languageScores from index 1 up to NumOfLanguages. Both arrays
    ''' must therefore have at least NumOfLanguages + 1 elements, and slot 1 holds the native
    ''' language.
    ''' </summary>
    Public languages() As String
    Public languageScores() As Integer
    ''' <summary>
    ''' Built once when the instance is created. Later changes to NPCMod.AGENT_COUNT do not alter
    ''' the file name of an instance that already exists.
    ''' </summary>
    Public charfileName As String = "C:\NPCGeneration\Agent" & NPCMod.AGENT_COUNT & ".txt"
    ''' <summary>
    ''' Twenty-three names. GetLanguages rolls a 1-based die over this list and stores picks as
    ''' 0-based indexes, so PrimaryLanguage and its Boolean result line up with these positions.
    ''' </summary>
    Public languageChoices() As String = {"English", "Spanish", "French", "German", "Portuguese", "Cantonese", "Mandarin", "Korean", "Japanese", "Arabic", "Greek", "Russian", "Italian", "Native American Dialect", "Polish", "Serbo-Croatian", "Flemish", "Creole", "Bulgarian", "Romanian", "Gaelic", "Dutch", "Hindi"}
    Public Equipment() As String
    Public Event UnderForty(ByVal score As Integer) ' Indicates that an ability score was below 40
    ''' <summary>
    ''' Twelve text fields for one weapon row. PrintSheet fills them from columns 0 to 11 of the
    ''' weapons table, with Name from column 0 and a from column 1.
    ''' </summary>
    Public Structure weapon
        Dim a, Name, WS, WSMod, BS, PWV, BA, RM, Rate, Ammo, HWV, Decep As String
    End Structure
    ''' <summary>
    ''' Rebuilt by PrintSheet with one element per row of its weapons table. It stays unset if
    ''' PrintSheet receives Nothing for weapons.
    ''' </summary>
    Public nWeapon() As weapon

    Public Property Level() As Integer
        Get
            Return _Level
        End Get
        Set(ByVal Value As Integer)
            _Level = Value
        End Set
    End Property

    Public Property Physique() As String
        Get
            Return _Physique
        End Get
        Set(ByVal Value As String)
            _Physique = Value
        End Set
    End Property
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal Value As String)
            _Name = Value
        End Set
    End Property
    Public Property Bureau() As String
        Get
            Return _Bureau
        End Get
        Set(ByVal Value As String)
            _Bureau = Value
        End Set
    End Property
    Public Property Gender() As String
        Get
            Return _Gender
        End Get
        Set(ByVal Value As String)
            _Gender = Value
        End Set
    End Property
    Public Property HairColor() As String
        Get
            Return _HairColor
        End Get
        Set(ByVal Value As String)
            _HairColor = Value
        End Set
    End Property
    Public Property EyeColor() As String
        Get
            Return _EyeColor
        End Get
        Set(ByVal Value As String)
            _EyeColor = Value
        End Set
    End Property
    Public Property Handedness() As String
        Get
            Return _Handedness
        End Get
        Set(ByVal Value As String)
            _Handedness = Value
        End Set
    End Property
    Public Property Race() As String
        Get
            Return _Race
        End Get
        Set(ByVal Value As String)
            _Race = Value
        End Set
    End Property
    Public Property Height() As String
        Get
            Return _Height
        End Get
        Set(ByVal Value As String)
            _Height = Value
        End Set
    End Property
    Public Property Weight() As String
        Get
            Return _Weight
        End Get
        Set(ByVal Value As String)
            _Weight = Value
        End Set
    End Property
    Public Property MilitaryBranch() As String
        Get
            Return _MilitaryBranch
        End Get
        Set(ByVal Value As String)
            _MilitaryBranch = Value
        End Set
    End Property
    Public Property MilitaryRank() As String
        Get
            Return _MilitaryRank
        End Get
        Set(ByVal Value As String)
            _MilitaryRank = Value
        End Set
    End Property
    Public Property Age() As String
        Get
            Return _Age
        End Get
        Set(ByVal Value As String)
            _Age = Value
        End Set
    End Property
    Public Property Glasses() As String
        Get
            Return _Glasses
        End Get
        Set(ByVal Value As String)
            _Glasses = Value
        End Set
    End Property
    Public Property PercentLossGlasses() As String
        Get
            Return _PercentLossGlasses
        End Get
        Set(ByVal Value As String)
            _PercentLossGlasses = Value
        End Set
    End Property
    Public Property NumberOfWeapons() As Short
        Get
            Return _NumberofWeapons
        End Get
        Set(ByVal Value As Short)
            _NumberofWeapons = Value
        End Set
    End Property
    Public Property PhysiqueWeight() As Char
        Get
            Return _PhysiqueWeight
        End Get
        Set(ByVal Value As Char)
            _PhysiqueWeight = Value
        End Set
    End Property
    Public Property PhysiqueHeight() As Char
        Get
            Return _PhysiqueHeight
        End Get
        Set(ByVal Value As Char)
            _PhysiqueHeight = Value
        End Set
    End Property
    Public Property NumOfAOKs() As Integer
        Get
            Return _NumOfAOKs
        End Get
        Set(ByVal Value As Integer)
            _NumOfAOKs = Value
        End Set
    End Property
    Public Property NumOfLanguages() As Integer
        Get
            Return _NumOfLanguages
        End Get
        Set(ByVal Value As Integer)
            _NumOfLanguages = Value
        End Set
    End Property
    Public Property PrimaryLanguage() As Integer
        Get
            Return _PrimaryLanguage
        End Get
        Set(ByVal Value As Integer)
            _PrimaryLanguage = Value
        End Set
    End Property

    ''' <summary>
    ''' Wiring the handler is what makes GetTraits replace a low score. Without it, RaiseEvent
    ''' UnderForty would do nothing and scores below 40 would be kept.
    ''' </summary>
    Public Sub New()
        AddHandler UnderForty, AddressOf UnderFortyHandler
        Dim i As Integer
        For i = 0 To 3
            primaryTraits(i) = 0
        Next i
        For i = 0 To 10
            secondaryTraits(i) = 0
        Next i
        For i = 0 To 2
            tertiaryTraits(i) = 0
        Next i
    End Sub
    ''' <summary>
    ''' Runs synchronously inside GetTraits's RaiseEvent, before the level allowance is added. It
    ''' keeps rolling d100 until the roll is 40 or more and writes it into slot s, so the allowance
    ''' is then added to the new value.
    ''' </summary>
    Private Sub UnderFortyHandler(ByVal s As Integer)
        Dim a As Integer
        Do
            a = DieRoll(100)
        Loop Until a >= 40
        primaryTraits(s) = a
    End Sub
    ''' <summary>
    ''' Level must be set first, because levelAllowance reads _Level once here. Each primary trait
    ''' ends between 40 + allowance and 100 + allowance. At Level 12 the allowance is 39, so each
    ''' trait falls between 79 and 139.
    ''' </summary>
    Public Sub GetTraits()
        Dim i As Integer
        Dim la As Short = levelAllowance()
        For i = 0 To 5
            primaryTraits(i) = DieRoll(100)
            If primaryTraits(i) < 40 Then
                RaiseEvent UnderForty(i)
            End If
            primaryTraits(i) += la
        Next
    End Sub
    ''' <summary>
    ''' Call after GetTraits. Results go into Integer slots, so each "/" result is rounded half to
    ''' even. For example, (75 + 80) / 2 = 77.5 stores 78, and (95 + 82) / 10 = 17.7 stores 18.
    ''' </summary>
    Public Sub CalculateTraits()
        secondaryTraits(0) = (primaryTraits(5) + primaryTraits(3)) / 2
        secondaryTraits(1) = (primaryTraits(3) + primaryTraits(1)) / 2
        secondaryTraits(2) = (primaryTraits(1) + primaryTraits(5)) / 2
        secondaryTraits(3) = (primaryTraits(4) + primaryTraits(5)) / 2
        secondaryTraits(4) = (primaryTraits(2) + primaryTraits(4)) / 2
        secondaryTraits(5) = (primaryTraits(3) + primaryTraits(2)) / 2
        secondaryTraits(6) = (primaryTraits(1) + primaryTraits(2) + primaryTraits(3) + primaryTraits(4) + primaryTraits(5)) / 5
        ' Slot 7 is a plain sum of three traits, not an average, so it can reach several hundred.
        secondaryTraits(7) = primaryTraits(0) + primaryTraits(2) + primaryTraits(5)
        secondaryTraits(8) = (primaryTraits(0) + primaryTraits(2)) / 10
        secondaryTraits(9) = (primaryTraits(2) + primaryTraits(5)) / 2
        secondaryTraits(10) = (primaryTraits(0) + primaryTraits(2)) / 2
        ' The tertiary traits use secondary slots 1, 2 and 4, so those lines must stay after the
        ' secondary block.
        tertiaryTraits(0) = (primaryTraits(5) + secondaryTraits(4)) / 2
        tertiaryTraits(1) = secondaryTraits(2) + primaryTraits(0)
        tertiaryTraits(2) = secondaryTraits(1) + secondaryTraits(2)
    End Sub
    ''' <summary>
    ''' Levels 1 to 10 come from the fixed table below. Levels 11 to 20 add roughly 3 points per
    ''' level above 10. Anything else, including 0, gets no allowance.
    ''' </summary>
    Private Function levelAllowance()
        Select Case _Level
            Case 11 To 20
                Dim amount As Short
                ' Both steps go through a Short, so the division is rounded half to even. Level 12
                ' gives 2, then 200 / 33 = 6.06 rounds to 6, returning 39. Level 20 gives 1000 /
                ' 33 = 30.3, rounded to 30, returning 63.
                amount = (_Level - 10)
                amount = (100 * amount) / 33
                Return 33 + amount
            Case 10
                Return 33
            Case 9
                Return 28
            Case 8
                Return 23
            Case 7
                Return 19
            Case 6
                Return 13
            Case 5
                Return 11
            Case 4
                Return 7
            Case 3
                Return 5
            Case 2
                Return 2
            Case Else
                Return 0
        End Select
    End Function
    ''' <summary>
    ''' Rnd() is in [0, 1), so Int(sides * Rnd()) is 0 to sides - 1, and adding 1 gives 1 to sides.
    ''' For example, sides 10 with Rnd 0.97 gives Int(9.7) + 1 = 10. Randomize reseeds from the
    ''' system timer on every call. There is no As clause, so the result comes back as Object.
    ''' </summary>
    Public Function DieRoll(ByVal sides As Short)
        Randomize()
        DieRoll = 1 + Int(sides * Rnd())
    End Function
    ''' <summary>
    ''' Rolls 51 to 100 give "Female" and 1 to 50 give "Male", an even split.
    ''' </summary>
    Public Function UpdateGender()
        Dim Roll As Short = DieRoll(100)
        If Roll > 50 Then
            UpdateGender = "Female"
        Else
            UpdateGender = "Male"
        End If
    End Function
    ''' <summary>
    ''' Bands on d100: 1 to 24 gives Black (24%), 25 to 49 gives Red/Auburn (25%), 50 to 74 gives
    ''' Brown/Brunette (25%), and 75 to 100 gives Blonde (26%).
    ''' </summary>
    Public Function UpdateHairColor()
        Dim Roll As Short = DieRoll(100)
        Select Case Roll
            Case 75 To 100
                UpdateHairColor = "Blonde"
            Case 50 To 74
                UpdateHairColor = "Brown/Brunette"
            Case 25 To 49
                UpdateHairColor = "Red/Auburn"
            Case 1 To 24
                UpdateHairColor = "Black"
            Case Else
                UpdateHairColor = "Brown/Brunette"
        End Select
    End Function
    ''' <summary>
    ''' Rolls of 99 to 100 give Ambidextrous (2%), 90 to 98 give Left (9%), and 1 to 89 give Right
    ''' (89%).
    ''' </summary>
    Public Function UpdateHandedness()
        Dim Roll As Short = DieRoll(100)
        Select Case Roll
            Case Is > 98
                UpdateHandedness = "Ambidextrous"
            Case 90 To 98
                UpdateHandedness = "Left"
            Case 0 To 89
                UpdateHandedness = "Right"
            Case Else
                UpdateHandedness = "Right"
        End Select
    End Function
    ''' <summary>
    ''' Bands on d100: 80 to 100 gives Black (21%), 50 to 79 White (30%), 30 to 49 Asian (20%), 16
    ''' to 29 Middle Eastern (14%), and 1 to 15 Native American (15%).
    ''' </summary>
    Public Function updateRace()
        Dim Roll As Short = DieRoll(100)
        Select Case Roll
            Case 80 To 100
                Return "Black"
            Case 50 To 79
                Return "White"
            Case 30 To 49
                Return "Asian"
            Case 16 To 29
                Return "Middle Eastern"
            Case 0 To 15
                Return "Native American"
            Case Else
        End Select
    End Function
    ''' <summary>
    ''' Returns a feet-and-inches string and sets _PhysiqueHeight. It reads Gender from NPCMod.NPC,
    ''' so that must be "Female" or "Male" first. With any other value the height class is left as
    ''' it was.
    ''' </summary>
    Public Function updateHeight()
        Dim heightRoll As Short = DieRoll(10)
        Dim amount As Short
        Dim height As Short = 0
        Dim outHeight As Short
        ' The d10 spread runs from 1 (a large drop from heightDecrements) through -1 to +2 in
        ' pairs, up to 10 (a large gain from heightIncrements). Rolls 4 and 5 keep the base
        ' height.
        Select Case heightRoll
            Case 1
                amount = heightDecrements(DieRoll(10) - 1)
                height = -amount
            Case 2, 3
                height = -1
            Case 4, 5
                height = 0
            Case 6, 7
                height = 1
            Case 8, 9
                height = 2
            Case 10
                amount = DieRoll(10)
                height = heightIncrements(DieRoll(10) - 1)
            Case Else
        End Select
        ' The base is 65 inches for "Female" and 70 for everyone else. For a female who rolls 1
        ' and then 1, the height is 65 - 8 = 57.
        If NPCMod.NPC.Gender = "Female" Then
            outHeight = 65 + height
        Else
            outHeight = 70 + height
        End If
        ' A female is classed T above 68 inches and S below 63. A male is classed T above 72 and S
        ' below 68. Anything between is A.
        If NPCMod.NPC.Gender = "Female" Then
            If outHeight > 68 Then
                _PhysiqueHeight = "T"
            ElseIf outHeight < 63 Then
                _PhysiqueHeight = "S"
            Else
                _PhysiqueHeight = "A"
            End If
        End If
        If NPCMod.NPC.Gender = "Male" Then
            If outHeight > 72 Then
                _PhysiqueHeight = "T"
            ElseIf outHeight < 68 Then
                _PhysiqueHeight = "S"
            Else
                _PhysiqueHeight = "A"
            End If
        End If
        ' Integer division and Mod split the inches, and a single-digit remainder is padded with a
        ' zero. For example, 57 becomes 4 feet and "09", printed as 4'09".
        Dim feet As Short = outHeight \ 12
        Dim inches As Short = outHeight Mod 12
        Dim correctedInches As String = inches.ToString
        If Len(correctedInches) = 1 Then
            correctedInches = "0" & correctedInches
        End If
        Return CStr(feet) & "'" & correctedInches & Chr(34)
    End Function
    ''' <summary>
    ''' Sets _PhysiqueWeight and returns the weight in pounds. It reads Gender from NPCMod.NPC. The
    ''' base is 135 for "Female" and 160 otherwise, and a male rolling 92 to 97 gets 160 + 40 = 200,
    ''' which is classed H.
    ''' </summary>
    Public Function updateWeight()
        Dim base As Short
        If NPCMod.NPC.Gender = "Female" Then
            base = 135
        Else
            base = 160
        End If
        Dim weight As Short = adjustWeight(base)
        ' A female is classed L below 120 and H above 155. A male is classed L below 140 and H
        ' above 180. Any other gender value leaves the class unchanged.
        If NPCMod.NPC.Gender = "Female" Then
            If weight < 120 Then
                _PhysiqueWeight = "L"
            ElseIf weight > 155 Then
                _PhysiqueWeight = "H"
            Else
                _PhysiqueWeight = "A"
            End If
        End If
        If NPCMod.NPC.Gender = "Male" Then
            If weight < 140 Then
                _PhysiqueWeight = "L"
            ElseIf weight > 180 Then
                _PhysiqueWeight = "H"
            Else
                _PhysiqueWeight = "A"
            End If
        End If
        Return weight
    End Function
    ''' <summary>
    ''' A d100 table around the base. The bands narrow toward the tails, so 43 to 58 keeps the base,
    ''' while 1 to 3 subtracts 35 and 98 to 100 adds 50. Gains step by 10 while losses step by 7, so
    ''' the spread leans upward.
    ''' </summary>
    Private Function adjustWeight(ByVal tbase As Short)
        Select Case DieRoll(100)
            Case 1 To 3
                Return tbase - 35
            Case 4 To 9
                Return tbase - 28
            Case 10 To 17
                Return tbase - 21
            Case 18 To 28
                Return tbase - 14
            Case 29 To 42
                Return tbase - 7
            Case 43 To 58
                Return tbase
            Case 59 To 72
                Return tbase + 10
            Case 73 To 83
                Return tbase + 20
            Case 84 To 91
                Return tbase + 30
            Case 92 To 97
                Return tbase + 40
            Case 98 To 100
                Return tbase + 50
            Case Else
                Return tbase
        End Select
    End Function
    ''' <summary>
    ''' Twelve plus 3d10 gives 15 to 42. Any total under 22 is raised to 22, so results run from 22
    ''' to 42.
    ''' </summary>
    Public Function updateAge()
        Dim myAge As Short = 12
        Dim i As Short
        For i = 1 To 3
            myAge = myAge + DieRoll(10)
        Next
        If myAge < 22 Then
            Return 22
        Else
            Return myAge
        End If
    End Function
    ''' <summary>
    ''' The key is the height letter, then the weight letter, then a strength letter from
    ''' primaryTraits(0): U above 90, S from 75, A from 50, otherwise W. For example, "T" + "A" +
    ''' "U" gives "TAU", which is Mesomorphic.
    ''' </summary>
    Public Function updatePhysique()
        Dim physique As String
        Dim tmp As Char
        If primaryTraits(0) > 90 Then
            tmp = "U"
        ElseIf primaryTraits(0) >= 75 Then
            tmp = "S"
        ElseIf primaryTraits(0) >= 50 Then
            tmp = "A"
        Else
            tmp = "W"
        End If
        physique = _PhysiqueHeight + _PhysiqueWeight + tmp
        Select Case physique
            Case "THU", "TAU", "TLU", "TAS", "AHU", "AAU", "ALU", "AAS", "SHU", "SAU", "SLU"
                ' The first three cases write the result to NPCMod.NPC.Physique, and the last
                ' writes it to this instance's Physique. A key not listed in any case returns
                ' Nothing and sets neither.
                NPCMod.NPC.Physique = "Mesomorphic"
                Return "Mesomorphic"
            Case "THS", "TLS", "TAA", "AHS", "AHA", "AAA", "ALA", "AAW", "ALS", "SHS", "SAS", "SAA", "SLS", "SLW"
                NPCMod.NPC.Physique = "Average"
                Return "Average"
            Case "TLA", "TAW", "TLW", "ALW", "SLA"
                NPCMod.NPC.Physique = "Ectomorphic"
                Return "Ectomorphic"
            Case "THA", "THW", "AHW", "SHA", "SHW", "SAW"
                Me.Physique = "Endomorphic"
                Return "Endomorphic"
        End Select
    End Function
    ''' <summary>
    ''' With Age 30 the limit is 25, so only d100 rolls of 1 to 25 (25%) give a branch. Older NPCs
    ''' are more likely to have served. An unset or empty Age skips everything and returns Nothing.
    ''' </summary>
    Public Function updateMilitaryBranch()
        If NPCMod.NPC.Age <> Nothing Then
            Dim minimumExempt As Short = (CDbl(NPCMod.NPC.Age) - 5)
            ' The branch die is rolled before the service check, so it is spent even when "N/A" is
            ' returned.
            Dim Branch As Short = DieRoll(4)
            If DieRoll(100) > minimumExempt Then
                Return "N/A"
            Else
                Select Case Branch
                    Case 1
                        Return "Air Force"
                    Case 2
                        Return "Army"
                    Case 3
                        Return "Marine Corp."
                    Case 4
                        Return "Navy"
                End Select
            End If
        End If
    End Function
    Public Function updateMilitaryRank()
        ' Needs Age and MilitaryBranch set first. With Age 22 to 42 this rolls 1 to 7 at least
        ' and 1 to 27 at most. The halving below rounds half to even, so a roll of 9 gives
        ' seniority 4.
        Dim serviceYears As Short = DieRoll(CDbl(NPCMod.NPC.Age) - 15)
        Dim Rank As Short
        Dim Branch As Short
        ' Depends on the shared NPCMod.NPC.MilitaryBranch matching one of the four strings
        ' produced by updateMilitaryBranch. "N/A" short-circuits to "N/A".
        Dim seniority As Short = serviceYears / 2
        ' An unset or empty Age returns Nothing from the function.
        If NPCMod.NPC.Age <> Nothing Then
            If NPCMod.NPC.MilitaryBranch = "N/A" Then
                Return "N/A"
            Else
                Select Case NPCMod.NPC.MilitaryBranch
                    Case "Air Force"
                        Branch = 1
                    Case "Army"
                        Branch = 2
                    Case "Marine Corp."
                        Branch = 3
                    Case "Navy"
                        Branch = 4
                End Select
                ' A larger seniority raises the die size, so older NPCs reach the officer bands
                ' (91 and up) more often. Seniority 4 rolls 1 to 75, which tops out at the 70 to
                ' 75 enlisted band.
                Select Case seniority
                    Case Is > 15
                        Rank = DieRoll(100)
                    Case 14
                        Rank = DieRoll(99)
                    Case 13
                        Rank = DieRoll(98)
                    Case 12
                        Rank = DieRoll(97)
                    Case 11
                        Rank = DieRoll(96)
                    Case 10
                        Rank = DieRoll(95)
                    Case 9
                        Rank = DieRoll(92)
                    Case 8
                        Rank = DieRoll(90)
                    Case 7
                        Rank = DieRoll(88)
                    Case 6
                        Rank = DieRoll(85)
                    Case 5
                        Rank = DieRoll(81)
                    Case 4
                        Rank = DieRoll(75)
                    Case 3
                        Rank = DieRoll(69)
                    Case 2
                        Rank = DieRoll(60)
                    Case 1
                        Rank = DieRoll(30)
                End Select
                ' Ranks 91 to 100 are officer bands. Branch values 1 to 3 share army-style titles
                ' and 4 uses naval ones. Below 91, each branch has its own enlisted title, and
                ' Army and Marine Corp. share some of them.
                Select Case Rank
                    Case 100
                        If Branch < 4 Then
                            Return "General"
                        ElseIf Branch = 4 Then
                            Return "Admiral"
                        End If
                    Case 99
                        If Branch < 4 Then
                            Return "Colonel"
                        ElseIf Branch = 4 Then
                            Return "Captain"
                        End If
                    Case 98
                        If Branch < 4 Then
                            Return "Lt. Colonel"
                        ElseIf Branch = 4 Then
                            Return "Commander"
                        End If
                    Case 97
                        If Branch < 4 Then
                            Return "Major"
                        ElseIf Branch = 4 Then
                            Return "Lt. Commander"
                        End If
                    Case 96
                        If Branch < 4 Then
                            Return "Captain"
                        ElseIf Branch = 4 Then
                            Return "Lieutenant"
                        End If
                    Case 93 To 95
                        If Branch < 4 Then
                            Return "First Lt."
                        ElseIf Branch = 4 Then
                            Return "Lt. j.g."
                        End If
                    Case 91 To 92
                        If Branch < 4 Then
                            Return "Second Lt."
                        ElseIf Branch = 4 Then
                            Return "Ensign"
                        End If
                    Case 89 To 90
                        If Branch = 1 Then
                            Return "Chief Master Sgt."
                        ElseIf Branch = 2 Then
                            Return "Command Sgt. Major"
                        ElseIf Branch = 3 Then
                            Return "Master Gunnery Sgt."
                        ElseIf Branch = 4 Then
                            Return "Master Chief Petty Officer"
                        End If
                    Case 86 To 88
                        If Branch = 1 Then
                            Return "Senior Master Sgt."
                        ElseIf Branch = 2 Then
                            Return "Master Sgt."
                        ElseIf Branch = 3 Then
                            Return "Master Sgt."
                        ElseIf Branch = 4 Then
                            Return "Senior Chief Petty Officer"
                        End If
                    Case 82 To 85
                        If Branch = 1 Then
                            Return "Master Sgt."
                        ElseIf Branch = 2 Then
                            Return "Sgt. 1st Class"
                        ElseIf Branch = 3 Then
                            Return "Gunnery Sgt."
                        ElseIf Branch = 4 Then
                            Return "Chief Petty Officer"
                        End If
                    Case 76 To 81
                        If Branch = 1 Then
                            Return "Tech. Sgt."
                        ElseIf Branch = 2 Then
                            Return "Staff Sgt."
                        ElseIf Branch = 3 Then
                            Return "Staff Sgt."
                        ElseIf Branch = 4 Then
                            Return "Petty Officer 1st Class"
                        End If
                    Case 70 To 75
                        If Branch = 1 Then
                            Return "Staff. Sgt."
                        ElseIf Branch = 2 Then
                            Return "Sergeant"
                        ElseIf Branch = 3 Then
                            Return "Sergeant"
                        ElseIf Branch = 4 Then
                            Return "Petty Officer 2nd Class"
                        End If
                    Case 61 To 69
                        If Branch = 1 Then
                            Return "Sergeant"
                        ElseIf Branch = 2 Then
                            Return "Corporal"
                        ElseIf Branch = 3 Then
                            Return "Corporal"
                        ElseIf Branch = 4 Then
                            Return "Petty Officer 3rd Class"
                        End If
                    Case 31 To 60
                        If Branch = 1 Then
                            Return "Airman 1st Class"
                        ElseIf Branch = 2 Then
                            Return "Private 1st Class"
                        ElseIf Branch = 3 Then
                            Return "Lance Corporal"
                        ElseIf Branch = 4 Then
                            Return "Seaman"
                        End If
                    Case 11 To 30
                        If Branch = 1 Then
                            Return "Airman"
                        ElseIf Branch = 2 Then
                            Return "Private"
                        ElseIf Branch = 3 Then
                            Return "Private 1st Class"
                        ElseIf Branch = 4 Then
                            Return "Sea. Appr."
                        End If
                    ' This covers rolls 1 to 10 and also a Rank of 0. Rank stays 0 when
                    ' serviceYears is 1, because 0.5 rounds to seniority 0 and no die is rolled.
                    Case Else
                        If Branch = 1 Then
                            Return "Airman/Basic"
                        ElseIf Branch = 2 Then
                            Return "Private"
                        ElseIf Branch = 3 Then
                            Return "Private"
                        ElseIf Branch = 4 Then
                            Return "Sea. Recruit"
                        End If
                End Select
            End If
        End If
    End Function
    ''' <summary>
    ''' The level chances fall off steeply. Level 1 gets 30%, 2 gets 20%, 3 and 4 get 10% each, 5
    ''' and 6 get 5% each, 7 and 8 get 3% each, and 9 and 10 get 2% each. Each level from 11 to 20
    ''' gets exactly 1%.
    ''' </summary>
    Public Function updateLevel()
        Select Case DieRoll(100)
            Case 1 To 30
                Return 1
            Case 31 To 50
                Return 2
            Case 51 To 60
                Return 3
            Case 61 To 70
                Return 4
            Case 71 To 75
                Return 5
            Case 76 To 80
                Return 6
            Case 81 To 83
                Return 7
            Case 84 To 86
                Return 8
            Case 87 To 88
                Return 9
            Case 89 To 90
                Return 10
            Case 91
                Return 11
            Case 92
                Return 12
            Case 93
                Return 13
            Case 94
                Return 14
            Case 95
                Return 15
            Case 96
                Return 16
            Case 97
                Return 17
            Case 98
                Return 18
            Case 99
                Return 19
            Case 100
                Return 20
            Case Else
                Return 1
        End Select
    End Function
    ''' <summary>
    ''' Reads the XML file named by the WeaponsFile app setting and draws number distinct values
    ''' from 1 to the first table's row count. WeaponsUsed runs 0 to nWeaps, so the top roll fits.
    ''' On a repeat, i is stepped back so the same slot is drawn again.
    ''' </summary>
    Public Function SelectRandomWeapons(ByVal number As Integer)
        Dim weaparr() As Integer
        Dim ds As New DataSet
        ds.ReadXml(System.Configuration.ConfigurationSettings.AppSettings("WeaponsFile"))
        Dim nWeaps As Integer = ds.Tables(0).Rows.Count
        Dim Roll As Integer

        Dim WeaponsUsed(0 To nWeaps) As Boolean
        Dim i As Integer

        For i = 0 To number - 1

            ' The array grows by one slot per pass. On a retry, i is unchanged, so the same last
            ' slot is reused and no gap is left.
            ReDim Preserve weaparr(0 To i)
            Roll = NPCMod.NPC.DieRoll(nWeaps)

            If WeaponsUsed(Roll) = False Then
                WeaponsUsed(Roll) = True
                weaparr(weaparr.GetUpperBound(0)) = Roll
            Else
                i -= 1
            End If

        Next
        Return weaparr ' Indexes into nWeapons
    End Function

    ''' <summary>
    ''' Makes NumOfLanguages distinct picks (read from NPCMod.NPC) and returns one flag per entry in
    ''' languageChoices. The first pick, minus 1, becomes PrimaryLanguage on this instance. A
    ''' repeated pick decrements pick so the loop tries that slot again.
    ''' </summary>
    Public Function GetLanguages() As Boolean()
        Dim languageRoll As Integer
        Dim Language(Me.languageChoices.GetUpperBound(0)) As Boolean
        Dim pick As Integer
        For pick = 0 To NPCMod.NPC.NumOfLanguages - 1
            languageRoll = DieRoll(Me.languageChoices.GetUpperBound(0) + 1)
            If pick = 0 Then
                PrimaryLanguage = languageRoll - 1
            End If
            If Language(languageRoll - 1) = False Then
                Language(languageRoll - 1) = True
            Else
                pick -= 1
            End If
        Next
        Return Language
    End Function
    ''' <summary>
    ''' Rolls 1 to 20 add 50, giving 51 to 70, and rolls 21 to 100 add 30, giving 51 to 130. For
    ''' example, a roll of 10 scores 60 and a roll of 21 scores 51.
    ''' </summary>
    Private Function GetAOKScore()
        Dim i As Integer
        i = DieRoll(100)
        If i < 21 Then
            i = i + 50
        Else
            i = i + 30
        End If
        Return i
    End Function
    ''' <summary>
    ''' Writes the character sheet as text to charfileName. The caller copies every box into this
    ''' object first; weapons is Nothing when none was picked. nWeapon, Equipment and NumOfAOKs
    ''' are filled on the way.
    ''' </summary>
    Public Sub PrintSheet(ByVal weapons As DataTable, ByVal generalEquipment As IList, ByVal specialtyEquipment As IList, ByVal aoks As Control.ControlCollection)
        Dim primaryNames() As String = {"Physical Strength", "Charm", "Willpower", "Courage", "Knowledge", "Coordination"}
        Dim secondaryNames() As String = {"Offense", "Deception", "Evasion", "Deactivation", "Observation", "Shock Resistance", "Gambling Value", "Movement Value", "Life Level", "Wellness", "Balance"}
        Dim tertiaryNames() As String = {"Perception", "Hand to Hand Combat Value", "Surprise Value"}
        ' The StreamWriter path constructor creates the file or replaces an existing one with the
        ' same name.
        Dim sheet As New System.IO.StreamWriter(charfileName)
        Dim i As Integer

        sheet.WriteLine("Name: " & Name)
        sheet.WriteLine("Agent Type: " & Bureau)
        sheet.WriteLine("Level: " & Level)
        sheet.WriteLine()
        sheet.WriteLine("Gender: " & Gender)
        sheet.WriteLine("Hair Color: " & HairColor)
        sheet.WriteLine("Race: " & Race)
        sheet.WriteLine("Height: " & Height)
        sheet.WriteLine("Weight: " & Weight)
        sheet.WriteLine("Age: " & Age)
        sheet.WriteLine("Handedness: " & Handedness)
        sheet.WriteLine("Glasses: " & Glasses)
        sheet.WriteLine("Coordination Loss w/o Glasses: " & PercentLossGlasses)
        sheet.WriteLine("Physique: " & Physique)
        sheet.WriteLine("Military Branch: " & MilitaryBranch)
        sheet.WriteLine("Military Rank: " & MilitaryRank)

        sheet.WriteLine()
        sheet.WriteLine("Primary Traits")
        For i = 0 To 5
            sheet.WriteLine("  " & primaryNames(i) & ": " & primaryTraits(i))
        Next
        sheet.WriteLine("Secondary Traits")
        For i = 0 To 10
            sheet.WriteLine("  " & secondaryNames(i) & ": " & secondaryTraits(i))
        Next
        sheet.WriteLine("Tertiary Traits")
        For i = 0 To 2
            sheet.WriteLine("  " & tertiaryNames(i) & ": " & tertiaryTraits(i))
        Next

        ' Slot 1 holds the native language; slot 0 is never used.
        sheet.WriteLine()
        sheet.WriteLine("Languages")
        ' Starts at 1 to match the slot numbering of languages and languageScores. Only the first
        ' printed line is tagged Native.
        For i = 1 To NumOfLanguages
            sheet.WriteLine("  " & languages(i) & ": " & languageScores(i) & IIf(i = 1, " (Native)", ""))
        Next

        sheet.WriteLine()
        sheet.WriteLine("Areas of Knowledge")
        ' The count is rebuilt from the check boxes on each call, so NumOfAOKs reflects only this
        ' sheet. Every control in aoks is cast to CheckBox, so any other control type raises an
        ' InvalidCastException. Each checked box gets a fresh GetAOKScore roll.
        NumOfAOKs = 0
        For Each cbx As CheckBox In aoks
            If cbx.Checked Then
                NumOfAOKs += 1
                sheet.WriteLine("  " & cbx.Tag & ": " & GetAOKScore())
            End If
        Next

        sheet.WriteLine()
        sheet.WriteLine("Weapons (Name | A | WS | WSMod | BS | PWV | BA | RM | Rate | Ammo | HWV | Decep)")
        ' Each row must have at least 12 columns in the order shown in the header line. The struct
        ' copy kept in nWeapon matches what is printed.
        If Not weapons Is Nothing Then
            ReDim nWeapon(weapons.Rows.Count - 1)
            For i = 0 To weapons.Rows.Count - 1
                With nWeapon(i)
                    .Name = weapons.Rows(i)(0).ToString
                    .a = weapons.Rows(i)(1).ToString
                    .WS = weapons.Rows(i)(2).ToString
                    .WSMod = weapons.Rows(i)(3).ToString
                    .BS = weapons.Rows(i)(4).ToString
                    .PWV = weapons.Rows(i)(5).ToString
                    .BA = weapons.Rows(i)(6).ToString
                    .RM = weapons.Rows(i)(7).ToString
                    .Rate = weapons.Rows(i)(8).ToString
                    .Ammo = weapons.Rows(i)(9).ToString
                    .HWV = weapons.Rows(i)(10).ToString
                    .Decep = weapons.Rows(i)(11).ToString
                    sheet.WriteLine("  " & String.Join(" | ", New String() {.Name, .a, .WS, .WSMod, .BS, .PWV, .BA, .RM, .Rate, .Ammo, .HWV, .Decep}))
                End With
            Next
        End If

        ' General items come first in Equipment, then the specialty ones.
        ReDim Equipment(generalEquipment.Count + specialtyEquipment.Count - 1)
        sheet.WriteLine()
        sheet.WriteLine("General Equipment")
        For i = 0 To generalEquipment.Count - 1
            Equipment(i) = generalEquipment(i).ToString
            sheet.WriteLine("  " & Equipment(i))
        Next
        sheet.WriteLine("Specialty Equipment")
        For i = 0 To specialtyEquipment.Count - 1
            Equipment(generalEquipment.Count + i) = specialtyEquipment(i).ToString
            sheet.WriteLine("  " & Equipment(generalEquipment.Count + i))
        Next
        ' The file is closed only on this normal path, after all sections are written.
        sheet.Close()
    End Sub
    ''' <summary>
    ''' Returns the branch's ranks from highest to lowest, using the same strings that
    ''' updateMilitaryRank can return for that branch. Army has 15 entries because "Private" covers
    ''' two of its bands, and the other branches have 16. Any other branch name returns Nothing.
    ''' </summary>
    Public Function LoadMilitaryRanks(ByVal branch As String) As String()
        Select Case branch
            Case "Air Force"
                Dim rank(15) As String
                rank(0) = "General"
                rank(1) = "Colonel"
                rank(2) = "Lt. Colonel"
                rank(3) = "Major"
                rank(4) = "Captain"
                rank(5) = "First Lt."
                rank(6) = "Second Lt."
                rank(7) = "Chief Master Sgt."
                rank(8) = "Senior Master Sgt."
                rank(9) = "Master Sgt."
                rank(10) = "Tech. Sgt."
                rank(11) = "Staff. Sgt."
                rank(12) = "Sergeant"
                rank(13) = "Airman 1st Class"
                rank(14) = "Airman"
                rank(15) = "Airman/Basic"
                Return rank
            Case "Army"
                Dim rank(14) As String
                rank(0) = "General"
                rank(1) = "Colonel"
                rank(2) = "Lt. Colonel"
                rank(3) = "Major"
                rank(4) = "Captain"
                rank(5) = "First Lt."
                rank(6) = "Second Lt."
                rank(7) = "Command Sgt. Major"
                rank(8) = "Master Sgt."
                rank(9) = "Sgt. 1st Class"
                rank(10) = "Staff Sgt."
                rank(11) = "Sergeant"
                rank(12) = "Corporal"
                rank(13) = "Private 1st Class"
                rank(14) = "Private"
                Return rank
            Case "Marine Corp."
                Dim rank(15) As String
                rank(0) = "General"
                rank(1) = "Colonel"
                rank(2) = "Lt. Colonel"
                rank(3) = "Major"
                rank(4) = "Captain"
                rank(5) = "First Lt."
                rank(6) = "Second Lt."
                rank(7) = "Master Gunnery Sgt."
                rank(8) = "Master Sgt."
                rank(9) = "Gunnery Sgt."
                rank(10) = "Staff Sgt."
                rank(11) = "Sergeant"
                rank(12) = "Corporal"
                rank(13) = "Lance Corporal"
                rank(14) = "Private 1st Class"
                rank(15) = "Private"
                Return rank
            Case "Navy"
                Dim rank(15) As String
                rank(0) = "Admiral"
                rank(1) = "Captain"
                rank(2) = "Commander"
                rank(3) = "Lt. Commander"
                rank(4) = "Lieutenant"
                rank(5) = "Lt. j.g."
                rank(6) = "Ensign"
                rank(7) = "Master Chief Petty Officer"
                rank(8) = "Senior Chief Petty Officer"
                rank(9) = "Chief Petty Officer"
                rank(10) = "Petty Officer 1st Class"
                rank(11) = "Petty Officer 2nd Class"
                rank(12) = "Petty Officer 3rd Class"
                rank(13) = "Seaman"
                rank(14) = "Sea. Appr."
                rank(15) = "Sea. Recruit"
                Return rank
        End Select
    End Function

End Class
