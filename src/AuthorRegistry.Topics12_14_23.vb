' Loads the fixed content of three topics into the registry. Each loader first sets Topic from its
' argument, clears CurrentLabel and sets AuthorIndex to -1. It then makes a hand-written run of
' RegisterAuthor, AddWork, AddQuestion, AddHero and AddText calls, in source order, and every text
' comes from StringDecoder.DecodeString. Some calls run only when My.Forms.Form1.SET_OBTIZNOST
' equals Gilgameš.Form1.Difficulty.pokrocila, so the same topic loads a shorter set in any other
' mode. The AddQuestion option arrays reuse decode ids that also appear in earlier RegisterAuthor
' or AddWork calls, so an id change must be made in both places.
Partial Public NotInheritable Class AuthorRegistry

	''' <summary>
	''' Loads the first of the three topics. Of its 17 RegisterAuthor calls, 3 are inside pokrocila
	''' guards, so other modes register 14 authors. The AddWork calls split the same way: 28 always
	''' run and 16 more run in pokrocila mode, 44 in all.
	''' </summary>
	Public Sub LoadTopic12(ByVal topicIndex As Integer)
		' Under default overflow checking, CShort throws OverflowException for a topicIndex
		' outside the Short range, e.g. 40000. It throws before Topic, CurrentLabel or
		' AuthorIndex change, so a failed call leaves all three as they were.
		Topic = CShort(topicIndex)
		' CurrentLabel and AuthorIndex are both reset before the first RegisterAuthor call, so
		' neither keeps a value from an earlier load when the sequence starts. These loaders
		' remove no entries themselves; only these fields and Topic are reset here.
		CurrentLabel = ""
		AuthorIndex = -1
		' This first author passes a decoded fifth argument and True as the last one. Its
		' first-argument id is listed again in the AddQuestion option array further down this
		' method.
		RegisterAuthor(StringDecoder.DecodeString(-1785215035), StringDecoder.DecodeString(-1785214996), CType(5, FieldKind), Gender.Male, StringDecoder.DecodeString(-1785214986), True)
		' Every AddWork in this file ends with the same tail: Alignment 0, Nothing and an empty
		' string. Only the decoded text and the ControlKind change between calls, and the kind is
		' 1 for most works in this topic.
		AddWork(StringDecoder.DecodeString(-1785215098), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785215071), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		' Each guarded line reads My.Forms.Form1 again. Accessing a My.Forms entry creates the
		' default form instance if none exists yet, so this loader relies on Form1 being usable.
		' When the setting is not pokrocila the call is skipped, and nothing else in the sequence
		' is adjusted to make up for it.
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then AddWork(StringDecoder.DecodeString(-1785215054), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		' This author is registered only in pokrocila mode. It passes the same id for its first
		' two arguments, an empty fifth argument and False as the last one. No AddWork follows it
		' before the next RegisterAuthor.
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then RegisterAuthor(StringDecoder.DecodeString(-1785215121), StringDecoder.DecodeString(-1785215121), CType(5, FieldKind), Gender.Male, "", False)
		' The usual pattern starts here: one RegisterAuthor, then its unconditional AddWork calls,
		' then any guarded extras.
		RegisterAuthor(StringDecoder.DecodeString(-1785215116), StringDecoder.DecodeString(-1785215208), CType(5, FieldKind), Gender.Male, StringDecoder.DecodeString(-1785215185), True)
		AddWork(StringDecoder.DecodeString(-1785215169), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785215278), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		' A block If groups several guarded works. It acts the same as separate single-line Ifs
		' with the same condition, which this method also uses.
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
			AddWork(StringDecoder.DecodeString(-1785215351), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
			AddWork(StringDecoder.DecodeString(-1785215344), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		End If
		RegisterAuthor(StringDecoder.DecodeString(-1785215297), StringDecoder.DecodeString(-1785215422), CType(5, FieldKind), Gender.Male, StringDecoder.DecodeString(-1785215381), True)
		AddWork(StringDecoder.DecodeString(-1785215365), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785215475), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then AddWork(StringDecoder.DecodeString(-1785215446), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		' This guard covers both the RegisterAuthor and its AddWork, so in other modes neither
		' call runs. The single-line If just above tests the same condition separately for an
		' earlier author's work.
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
			RegisterAuthor(StringDecoder.DecodeString(-1785215430), StringDecoder.DecodeString(-1785210429), CType(5, FieldKind), Gender.Male, StringDecoder.DecodeString(-1785210389), True)
			AddWork(StringDecoder.DecodeString(-1785210373), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		End If
		' All five option ids are first arguments of the RegisterAuthor calls above, listed in a
		' different order from registration. Two of them come from pokrocila-only blocks, but the
		' array is built the same way in every mode. When an author's id changes, this array must
		' change with it.
		AddQuestion(StringDecoder.DecodeString(-1785210493), CType(0, ChoiceKind), False, New String() {StringDecoder.DecodeString(-1785215121), StringDecoder.DecodeString(-1785215035), StringDecoder.DecodeString(-1785215430), StringDecoder.DecodeString(-1785215297), StringDecoder.DecodeString(-1785215116)}, False)
		' FieldKind changes here from 5 to 3, and later authors use 2, 4 and 0. Each value is cast
		' from a bare integer, so the member it maps to depends only on how FieldKind is declared.
		RegisterAuthor(StringDecoder.DecodeString(-1785210622), StringDecoder.DecodeString(-1785210601), CType(3, FieldKind), Gender.Male, StringDecoder.DecodeString(-1785210566), True)
		AddWork(StringDecoder.DecodeString(-1785210678), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then AddWork(StringDecoder.DecodeString(-1785210657), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		RegisterAuthor(StringDecoder.DecodeString(-1785210653), StringDecoder.DecodeString(-1785210635), CType(2, FieldKind), Gender.Male, StringDecoder.DecodeString(-1785210746), True)
		' This author's two unconditional works use ControlKind 2, but its guarded extra below
		' uses 0. The kind is therefore chosen per work, not per author.
		AddWork(StringDecoder.DecodeString(-1785210730), CType(2, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785210805), CType(2, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then AddWork(StringDecoder.DecodeString(-1785210762), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		' This author has three unconditional works and three more inside one guarded block. In
		' pokrocila mode it has six works; otherwise it has three.
		RegisterAuthor(StringDecoder.DecodeString(-1785210864), StringDecoder.DecodeString(-1785210821), CType(4, FieldKind), Gender.Male, StringDecoder.DecodeString(-1785209915), True)
		AddWork(StringDecoder.DecodeString(-1785209899), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785209863), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785209978), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
			AddWork(StringDecoder.DecodeString(-1785209939), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
			AddWork(StringDecoder.DecodeString(-1785209936), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
			AddWork(StringDecoder.DecodeString(-1785210021), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		End If
		' A whole author block is skipped outside pokrocila mode. Unlike the earlier
		' pokrocila-only author, this one passes a decoded fifth argument and True.
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
			RegisterAuthor(StringDecoder.DecodeString(-1785210006), StringDecoder.DecodeString(-1785210089), CType(4, FieldKind), Gender.Male, StringDecoder.DecodeString(-1785210154), True)
			AddWork(StringDecoder.DecodeString(-1785210138), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		End If
		' From here to the end of the method, every RegisterAuthor passes an empty fifth argument,
		' and most use FieldKind 0.
		RegisterAuthor(StringDecoder.DecodeString(-1785310496), StringDecoder.DecodeString(-1785310475), CType(0, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785210219), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785310644), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then AddWork(StringDecoder.DecodeString(-1785310639), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		RegisterAuthor(StringDecoder.DecodeString(-1785310994), StringDecoder.DecodeString(-1785311101), CType(0, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785311066), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785311151), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then AddWork(StringDecoder.DecodeString(-1785311171), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		RegisterAuthor(StringDecoder.DecodeString(-1785310364), StringDecoder.DecodeString(-1785310439), CType(0, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785310525), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785310406), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		RegisterAuthor(StringDecoder.DecodeString(-1785309914), StringDecoder.DecodeString(-1785310009), CType(0, FieldKind), Gender.Male, "", True)
		' This author has five unconditional works of ControlKind 1, 1, 0, 2 and 1, plus a guarded
		' sixth of kind 2. That makes it the most varied block in this topic.
		AddWork(StringDecoder.DecodeString(-1785309968), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785309980), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785210190), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785223001), CType(2, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785310075), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then AddWork(StringDecoder.DecodeString(-1785210283), CType(2, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		' This author passes False as the last argument. It is followed directly by an AddQuestion
		' rather than by AddWork calls.
		RegisterAuthor(StringDecoder.DecodeString(-1785310776), StringDecoder.DecodeString(-1785310761), CType(0, FieldKind), Gender.Male, "", False)
		' This question passes True as the third argument and Nothing for its options. The
		' array-based questions in this file do the opposite: they pass False with an explicit
		' array.
		AddQuestion(StringDecoder.DecodeString(-1785210258), CType(0, ChoiceKind), True, Nothing, False)
		RegisterAuthor(StringDecoder.DecodeString(-1785310142), StringDecoder.DecodeString(-1785310085), CType(0, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785310190), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
			AddWork(StringDecoder.DecodeString(-1785309223), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
			AddWork(StringDecoder.DecodeString(-1785306926), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		End If
		RegisterAuthor(StringDecoder.DecodeString(-1785309879), StringDecoder.DecodeString(-1785309864), CType(0, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785309835), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785209363), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785309843), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		' The last author of this topic uses FieldKind 4 and has one ControlKind 0 work. The
		' method ends after that work.
		RegisterAuthor(StringDecoder.DecodeString(-1785209444), StringDecoder.DecodeString(-1785209409), CType(4, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785209518), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
	End Sub

	''' <summary>
	''' Loads the second topic with the same three-field reset. Every AddWork here uses ControlKind
	''' 0. Of its 22 RegisterAuthor calls, 10 sit inside pokrocila guards, so other modes lose whole
	''' authors and not just single works, leaving 12.
	''' </summary>
	Public Sub LoadTopic14(ByVal topicIndex As Integer)
		Topic = CShort(topicIndex)
		CurrentLabel = ""
		AuthorIndex = -1
		RegisterAuthor(StringDecoder.DecodeString(-1785209487), StringDecoder.DecodeString(-1785209570), CType(3, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785209552), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then AddWork(StringDecoder.DecodeString(-1785209659), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		' The AddQuestion for this author comes right after RegisterAuthor, ahead of the author's
		' AddWork calls. The first topic instead puts its question after the works. Since every
		' call runs in source order, keep this position when editing.
		RegisterAuthor(StringDecoder.DecodeString(-1785209629), StringDecoder.DecodeString(-1785209720), CType(3, FieldKind), Gender.Male, "", True)
		' Like the other option-less question, this one passes True as its third argument and
		' Nothing for its options.
		AddQuestion(StringDecoder.DecodeString(-1785209709), CType(0, ChoiceKind), True, Nothing, False)
		AddWork(StringDecoder.DecodeString(-1785209840), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785209817), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785208884), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then AddWork(StringDecoder.DecodeString(-1785208849), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		RegisterAuthor(StringDecoder.DecodeString(-1785208838), StringDecoder.DecodeString(-1785208957), CType(3, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785208918), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785209019), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
			AddWork(StringDecoder.DecodeString(-1785208990), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
			AddWork(StringDecoder.DecodeString(-1785209075), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		End If
		' The first-argument id of this author is listed again in the option array below. A change
		' to one must be made in the other.
		RegisterAuthor(StringDecoder.DecodeString(-1785226382), StringDecoder.DecodeString(-1785209081), CType(4, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785209054), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785209129), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785209096), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785209191), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785226538), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
			AddWork(StringDecoder.DecodeString(-1785226437), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
			AddWork(StringDecoder.DecodeString(-1785209158), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
			AddWork(StringDecoder.DecodeString(-1785209251), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		End If
		' A pokrocila-only author whose id is also listed in the next AddQuestion. That array is
		' built in every mode, even when this registration is skipped.
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
			RegisterAuthor(StringDecoder.DecodeString(-1785209334), StringDecoder.DecodeString(-1785209327), CType(5, FieldKind), Gender.Male, "", True)
			AddWork(StringDecoder.DecodeString(-1785209306), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		End If
		' Four of the five option ids match first arguments of the RegisterAuthor calls above: the
		' first, third, fourth and fifth entries. The order differs from registration order.
		AddQuestion(StringDecoder.DecodeString(-1785209289), CType(0, ChoiceKind), False, New String() {StringDecoder.DecodeString(-1785209487), StringDecoder.DecodeString(-1785212492), StringDecoder.DecodeString(-1785226382), StringDecoder.DecodeString(-1785209334), StringDecoder.DecodeString(-1785208838)}, False)
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
			RegisterAuthor(StringDecoder.DecodeString(-1785212582), StringDecoder.DecodeString(-1785212573), CType(3, FieldKind), Gender.Male, "", True)
			AddWork(StringDecoder.DecodeString(-1785212661), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		End If
		RegisterAuthor(StringDecoder.DecodeString(-1785212653), StringDecoder.DecodeString(-1785212634), CType(3, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785212721), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then AddWork(StringDecoder.DecodeString(-1785212692), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
			RegisterAuthor(StringDecoder.DecodeString(-1785212793), StringDecoder.DecodeString(-1785212755), CType(3, FieldKind), Gender.Male, "", True)
			AddWork(StringDecoder.DecodeString(-1785212750), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		End If
		' Two pokrocila-only authors follow each other as separate guarded blocks, with FieldKind
		' 3 and then 5. Each has one ControlKind 0 work.
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
			RegisterAuthor(StringDecoder.DecodeString(-1785212863), StringDecoder.DecodeString(-1785212844), CType(5, FieldKind), Gender.Male, "", True)
			AddWork(StringDecoder.DecodeString(-1785212805), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		End If
		RegisterAuthor(StringDecoder.DecodeString(-1785212900), StringDecoder.DecodeString(-1785212893), CType(5, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785211960), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785211945), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
			AddWork(StringDecoder.DecodeString(-1785211912), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
			AddWork(StringDecoder.DecodeString(-1785211985), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		End If
		' The next three unconditional authors use FieldKind 4, 2 and 1. Each keeps its works
		' directly under its own registration.
		RegisterAuthor(StringDecoder.DecodeString(-1785212096), StringDecoder.DecodeString(-1785212078), CType(4, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785212058), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		RegisterAuthor(StringDecoder.DecodeString(-1785212147), StringDecoder.DecodeString(-1785212141), CType(2, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785212102), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		' FieldKind 1 is used only in this stretch of the file: by this author and by the two
		' pokrocila-only authors right after it.
		RegisterAuthor(StringDecoder.DecodeString(-1785212203), StringDecoder.DecodeString(-1785212186), CType(1, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785221374), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785212275), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
			RegisterAuthor(StringDecoder.DecodeString(-1785212258), StringDecoder.DecodeString(-1785212233), CType(1, FieldKind), Gender.Male, "", True)
			AddWork(StringDecoder.DecodeString(-1785212320), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		End If
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
			RegisterAuthor(StringDecoder.DecodeString(-1785212304), StringDecoder.DecodeString(-1785212375), CType(1, FieldKind), Gender.Male, "", True)
			AddWork(StringDecoder.DecodeString(-1785211454), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		End If
		' This author has two unconditional works and three guarded ones. It shows the same
		' per-work mode split as in the first topic.
		RegisterAuthor(StringDecoder.DecodeString(-1785211415), StringDecoder.DecodeString(-1785211407), CType(4, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785211493), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785211488), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
			AddWork(StringDecoder.DecodeString(-1785211559), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
			AddWork(StringDecoder.DecodeString(-1785211540), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
			AddWork(StringDecoder.DecodeString(-1785211645), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		End If
		RegisterAuthor(StringDecoder.DecodeString(-1785211612), StringDecoder.DecodeString(-1785211707), CType(5, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785211678), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785211661), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
			RegisterAuthor(StringDecoder.DecodeString(-1785211774), StringDecoder.DecodeString(-1785211754), CType(4, FieldKind), Gender.Male, "", True)
			AddWork(StringDecoder.DecodeString(-1785211716), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		End If
		' FieldKind 17 is the only value above 5 in this file. CType from an Integer to an enum
		' does not check that the number is a declared member, so the call receives whatever 17 is
		' in FieldKind.
		RegisterAuthor(StringDecoder.DecodeString(-1785211823), StringDecoder.DecodeString(-1785211805), CType(17, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785211788), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		' An AddHero with both flags True sits between this author's works. The call order is kept
		' as written, so the works before and after it stay in place.
		AddHero(StringDecoder.DecodeString(-1785211901), StringDecoder.DecodeString(-1785211888), True, True)
		AddWork(StringDecoder.DecodeString(-1785211872), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785211849), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		' The method ends with three pokrocila-only authors. In other modes, the registry's
		' content from this method ends with the work just above.
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
			RegisterAuthor(StringDecoder.DecodeString(-1785210941), StringDecoder.DecodeString(-1785210921), CType(5, FieldKind), Gender.Male, "", True)
			AddWork(StringDecoder.DecodeString(-1785210883), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		End If
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
			RegisterAuthor(StringDecoder.DecodeString(-1785210976), StringDecoder.DecodeString(-1785210958), CType(2, FieldKind), Gender.Male, "", True)
			AddWork(StringDecoder.DecodeString(-1785211065), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		End If
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then
			' The only Female author in this method, and it is registered only in pokrocila mode.
			RegisterAuthor(StringDecoder.DecodeString(-1785211052), StringDecoder.DecodeString(-1785211012), CType(2, FieldKind), Gender.Female, "", True)
			AddWork(StringDecoder.DecodeString(-1785211132), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		End If
	End Sub

	''' <summary>
	''' Loads the third topic. Every author here uses FieldKind 0, and SET_OBTIZNOST is checked only
	''' three times, so nearly all of this topic loads in every mode. Works use ControlKind 1, 0 or
	''' 10, and AddText and AddHero calls appear between them.
	''' </summary>
	Public Sub LoadTopic23(ByVal topicIndex As Integer)
		Topic = CShort(topicIndex)
		CurrentLabel = ""
		AuthorIndex = -1
		' This is the only author in this topic with a decoded fifth argument; every later
		' RegisterAuthor here passes an empty string.
		RegisterAuthor(StringDecoder.DecodeString(-1785330292), StringDecoder.DecodeString(-1785330276), CType(0, FieldKind), Gender.Male, StringDecoder.DecodeString(-1785330257), True)
		AddWork(StringDecoder.DecodeString(-1785330418), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785329868), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785329931), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785330023), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		' This guarded work sits in the middle of an unconditional run. Its id is also one of the
		' options of the AddQuestion below, which is built in every mode.
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then AddWork(StringDecoder.DecodeString(-1785325129), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785330026), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785330089), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		' This question uses ChoiceKind 1 with six options. Unlike the author-based questions in
		' the other loaders, its ids are those of the six AddWork calls just above, in a different
		' order. Changing one of those works' ids means changing this array as well.
		AddQuestion(StringDecoder.DecodeString(-1785330160), CType(1, ChoiceKind), False, New String() {StringDecoder.DecodeString(-1785330023), StringDecoder.DecodeString(-1785329868), StringDecoder.DecodeString(-1785330089), StringDecoder.DecodeString(-1785330026), StringDecoder.DecodeString(-1785325129), StringDecoder.DecodeString(-1785329931)}, False)
		' A Female author with a single ControlKind 0 work, followed by an AddHero whose flags are
		' both True.
		RegisterAuthor(StringDecoder.DecodeString(-1785325220), StringDecoder.DecodeString(-1785325199), CType(0, FieldKind), Gender.Female, "", True)
		AddWork(StringDecoder.DecodeString(-1785325294), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddHero(StringDecoder.DecodeString(-1785325255), StringDecoder.DecodeString(-1785325257), True, True)
		RegisterAuthor(StringDecoder.DecodeString(-1785211115), StringDecoder.DecodeString(-1785211100), CType(0, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785211082), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785211177), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then AddWork(StringDecoder.DecodeString(-1785211138), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		RegisterAuthor(StringDecoder.DecodeString(-1785307113), StringDecoder.DecodeString(-1785307086), CType(0, FieldKind), Gender.Male, "", True)
		' ControlKind 10 starts here. From this point on it covers 16 of the 22 works in this
		' topic, with kinds 1 and 0 making up the rest.
		AddWork(StringDecoder.DecodeString(-1785221337), CType(10, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785221346), CType(10, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		RegisterAuthor(StringDecoder.DecodeString(-1785225045), StringDecoder.DecodeString(-1785225034), CType(0, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785211259), CType(10, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		' AddText takes decoded text and an empty second argument. It follows this author's single
		' ControlKind 10 work, before the next RegisterAuthor.
		AddText(StringDecoder.DecodeString(-1785211324), "")
		RegisterAuthor(StringDecoder.DecodeString(-1785206447), StringDecoder.DecodeString(-1785206410), CType(0, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785206495), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785206570), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785206653), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		RegisterAuthor(StringDecoder.DecodeString(-1785306881), StringDecoder.DecodeString(-1785306986), CType(0, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785206618), CType(1, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		RegisterAuthor(StringDecoder.DecodeString(-1785306522), StringDecoder.DecodeString(-1785306505), CType(0, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785206715), CType(10, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785306617), CType(0, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		' Three AddHero calls run in a row, all with True as the third argument. Their fourth
		' arguments are False, True, False, so the middle one matches the earlier AddHero calls.
		AddHero(StringDecoder.DecodeString(-1785306566), StringDecoder.DecodeString(-1785305664), True, False)
		AddHero(StringDecoder.DecodeString(-1785305623), StringDecoder.DecodeString(-1785305606), True, True)
		AddHero(StringDecoder.DecodeString(-1785305727), StringDecoder.DecodeString(-1785305680), True, False)
		AddWork(StringDecoder.DecodeString(-1785206684), CType(10, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		' The second AddText, again with an empty second argument. The works around it keep
		' ControlKind 10 and belong to the same author.
		AddText(StringDecoder.DecodeString(-1785206763), "")
		AddWork(StringDecoder.DecodeString(-1785206114), CType(10, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785206173), CType(10, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		RegisterAuthor(StringDecoder.DecodeString(-1785206256), StringDecoder.DecodeString(-1785206237), CType(0, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785206220), CType(10, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		' This is the largest unguarded block in the topic: six ControlKind 10 works under one
		' author, none of them depending on SET_OBTIZNOST.
		RegisterAuthor(StringDecoder.DecodeString(-1785205307), StringDecoder.DecodeString(-1785205274), CType(0, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785205347), CType(10, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785205426), CType(10, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785205412), CType(10, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785205380), CType(10, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785205535), CType(10, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		AddWork(StringDecoder.DecodeString(-1785205606), CType(10, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		RegisterAuthor(StringDecoder.DecodeString(-1785205639), StringDecoder.DecodeString(-1785205752), CType(0, FieldKind), Gender.Male, "", True)
		AddWork(StringDecoder.DecodeString(-1785205734), CType(10, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		' This is the third and last SET_OBTIZNOST check in this topic. Outside pokrocila mode,
		' this author keeps only one work.
		If My.Forms.Form1.SET_OBTIZNOST = Gilgameš.Form1.Difficulty.pokrocila Then AddWork(StringDecoder.DecodeString(-1785205720), CType(10, ControlKind), True, True, CType(0, Alignment), Nothing, "")
		RegisterAuthor(StringDecoder.DecodeString(-1785205705), StringDecoder.DecodeString(-1785204776), CType(0, FieldKind), Gender.Male, "", True)
		' The method ends after this call. Nothing later in this method resets Topic, CurrentLabel
		' or AuthorIndex again, so they keep whatever the call sequence leaves in them.
		AddWork(StringDecoder.DecodeString(-1785204753), CType(10, ControlKind), True, True, CType(0, Alignment), Nothing, "")
	End Sub

End Class
