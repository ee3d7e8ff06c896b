''' <summary>
''' Holds the interface texts that all screens share. Each TextTableNNN array is one text, indexed
''' by language number 1 to 5. LoadTextTables fills the arrays once at startup and then sets up the
''' column labels. These are module-level fields, so the whole application has only one copy. Every
''' screen that reads a caption gets whatever was last stored here.
''' </summary>
Module StringTable

    ''' <summary>
    ''' LoadTextTables neither reads nor changes this value, so what ends up in the tables does not
    ''' depend on it. It is a public, writable field, so any code can change it at run time.
    ''' </summary>
    Public TableVersion As Integer = 1
    ''' <summary>
    ''' Each table is declared with an upper bound of 5, which in Visual Basic gives six slots
    ''' numbered 0 to 5. Slots 1 to 5 hold the five display languages, so a language number is used
    ''' directly as the index with no offset. For example, language 3 reads TextTable001(3). Slot 0
    ''' is never assigned in LoadTextTables and stays Nothing. An index of 6 or more, or a negative
    ''' index, raises IndexOutOfRangeException. Until LoadTextTables has run, every slot of every
    ''' table is Nothing.
    ''' </summary>
    Public TextTable001(5) As String
    ''' <summary>
    ''' This has the same six-slot shape as TextTable001. Each text is its own field, so adding a
    ''' text needs both a new declaration here and its assignments in LoadTextTables. A declaration
    ''' with no assignments leaves all six slots Nothing.
    ''' </summary>
    Public TextTable002(5) As String
    ''' <summary>
    ''' The arrays are Public and not ReadOnly. Other code can overwrite one slot, or assign a
    ''' different array to the field. Assigning a different array drops the loaded texts for all
    ''' five languages at once. They return only if LoadTextTables runs again, and it fills slots 1
    ''' to 5 of whatever array the field then holds. If that array has an upper bound below 5,
    ''' filling the higher slots throws.
    ''' </summary>
    Public TextTable003(5) As String
    ''' <summary>
    ''' From TextTable004 through TextTable070, every table gets a GetString call for each of slots
    ''' 1 to 5 in LoadTextTables. After a run that reaches the end of the method, a language number
    ''' from 1 to 5 reads a value that LoadTextTables stored for every table in this range. A reader
    ''' needs no special case for a missing language here.
    ''' </summary>
    Public TextTable004(5) As String
    ''' <summary>
    ''' Every declaration carries its own upper bound of 5. Supporting a sixth language means
    ''' raising the bound on each of the 435 declarations and adding a slot 6 line to each block in
    ''' LoadTextTables. Any table still at 5 would make its slot 6 assignment throw
    ''' IndexOutOfRangeException, which stops the method at that line.
    ''' </summary>
    Public TextTable005(5) As String
    ''' <summary>
    ''' LoadTextTables names each field directly in its assignment lines. Removing a declaration
    ''' therefore also means removing that table's lines there, or the module no longer compiles.
    ''' Renaming a table likewise has to be done on every one of its lines.
    ''' </summary>
    Public TextTable006(5) As String
    ''' <summary>
    ''' Each text is a separate field rather than an element of one larger array, so LoadTextTables
    ''' cannot loop over the tables with an index. Every slot is written by its own line, and a new
    ''' text or language adds lines to the method instead of changing a loop bound.
    ''' </summary>
    Public TextTable007(5) As String
    ''' <summary>
    ''' The array object exists from module initialization, so reading TextTable008(2) before
    ''' LoadTextTables has run returns Nothing rather than throwing a NullReferenceException. The
    ''' field itself becomes Nothing only if other code assigns Nothing to it, and then any indexed
    ''' read throws.
    ''' </summary>
    Public TextTable008(5) As String
    Public TextTable009(5) As String
    Public TextTable010(5) As String
    Public TextTable011(5) As String
    Public TextTable012(5) As String
    Public TextTable013(5) As String
    Public TextTable014(5) As String
    Public TextTable015(5) As String
    Public TextTable016(5) As String
    Public TextTable017(5) As String
    Public TextTable018(5) As String
    Public TextTable019(5) As String
    Public TextTable020(5) As String
    Public TextTable021(5) As String
    Public TextTable022(5) As String
    Public TextTable023(5) As String
    Public TextTable024(5) As String
    Public TextTable025(5) As String
    Public TextTable026(5) As String
    Public TextTable027(5) As String
    Public TextTable028(5) As String
    Public TextTable029(5) As String
    Public TextTable030(5) As String
    Public TextTable031(5) As String
    Public TextTable032(5) As String
    Public TextTable033(5) As String
    Public TextTable034(5) As String
    Public TextTable035(5) As String
    Public TextTable036(5) As String
    Public TextTable037(5) As String
    Public TextTable038(5) As String
    Public TextTable039(5) As String
    Public TextTable040(5) As String
    Public TextTable041(5) As String
    Public TextTable042(5) As String
    Public TextTable043(5) As String
    Public TextTable044(5) As String
    Public TextTable045(5) As String
    Public TextTable046(5) As String
    Public TextTable047(5) As String
    Public TextTable048(5) As String
    Public TextTable049(5) As String
    Public TextTable050(5) As String
    Public TextTable051(5) As String
    Public TextTable052(5) As String
    Public TextTable053(5) As String
    Public TextTable054(5) As String
    Public TextTable055(5) As String
    Public TextTable056(5) As String
    Public TextTable057(5) As String
    Public TextTable058(5) As String
    Public TextTable059(5) As String
    Public TextTable060(5) As String
    Public TextTable061(5) As String
    Public TextTable062(5) As String
    Public TextTable063(5) As String
    Public TextTable064(5) As String
    Public TextTable065(5) As String
    Public TextTable066(5) As String
    Public TextTable067(5) As String
    Public TextTable068(5) As String
    Public TextTable069(5) As String
    ''' <summary>
    ''' TextTable070 is the last table before TextTable071, the first one that LoadTextTables writes
    ''' in slot 1 only. If the tables are walked in numeric order with language 3 after a complete
    ''' run, TextTable071 is the first table whose slot 3 no line of LoadTextTables has written.
    ''' </summary>
    Public TextTable070(5) As String
    ''' <summary>
    ''' LoadTextTables assigns only slot 1 of TextTable071. Slots 2 to 5 stay Nothing, so this text
    ''' is empty for every language except language 1 unless the reader falls back on its own.
    ''' </summary>
    Public TextTable071(5) As String
    ''' <summary>
    ''' TextTable072 through TextTable086 get all five slots in LoadTextTables. The run stops at
    ''' TextTable087 and TextTable088, which get slot 1 only, and picks up again at TextTable089.
    ''' </summary>
    Public TextTable072(5) As String
    Public TextTable073(5) As String
    Public TextTable074(5) As String
    Public TextTable075(5) As String
    Public TextTable076(5) As String
    Public TextTable077(5) As String
    Public TextTable078(5) As String
    Public TextTable079(5) As String
    Public TextTable080(5) As String
    Public TextTable081(5) As String
    Public TextTable082(5) As String
    Public TextTable083(5) As String
    Public TextTable084(5) As String
    Public TextTable085(5) As String
    Public TextTable086(5) As String
    ''' <summary>
    ''' LoadTextTables sets only slot 1 of TextTable087, as it does for TextTable088. Slots 2 to 5
    ''' of both stay Nothing.
    ''' </summary>
    Public TextTable087(5) As String
    ''' <summary>
    ''' Among TextTable001 to TextTable129, the tables that LoadTextTables leaves partly unassigned
    ''' are TextTable071, TextTable087 and TextTable088, each with slot 1 only. Any fallback text
    ''' for those three in languages 2 to 5 has to come from the code that reads them, since nothing
    ''' in this module supplies one.
    ''' </summary>
    Public TextTable088(5) As String
    ''' <summary>
    ''' TextTable089 through TextTable129 all get five slots. The slot 5 line of TextTable129 stands
    ''' after a note in the middle of its block, but it still writes TextTable129.
    ''' </summary>
    Public TextTable089(5) As String
    Public TextTable090(5) As String
    Public TextTable091(5) As String
    Public TextTable092(5) As String
    Public TextTable093(5) As String
    Public TextTable094(5) As String
    Public TextTable095(5) As String
    Public TextTable096(5) As String
    Public TextTable097(5) As String
    Public TextTable098(5) As String
    Public TextTable099(5) As String
    Public TextTable100(5) As String
    Public TextTable101(5) As String
    Public TextTable102(5) As String
    Public TextTable103(5) As String
    Public TextTable104(5) As String
    Public TextTable105(5) As String
    Public TextTable106(5) As String
    Public TextTable107(5) As String
    Public TextTable108(5) As String
    Public TextTable109(5) As String
    Public TextTable110(5) As String
    Public TextTable111(5) As String
    Public TextTable112(5) As String
    Public TextTable113(5) As String
    Public TextTable114(5) As String
    Public TextTable115(5) As String
    Public TextTable116(5) As String
    Public TextTable117(5) As String
    Public TextTable118(5) As String
    Public TextTable119(5) As String
    Public TextTable120(5) As String
    Public TextTable121(5) As String
    Public TextTable122(5) As String
    Public TextTable123(5) As String
    Public TextTable124(5) As String
    Public TextTable125(5) As String
    Public TextTable126(5) As String
    Public TextTable127(5) As String
    Public TextTable128(5) As String
    Public TextTable129(5) As String
    ''' <summary>
    ''' TextTable130 is filled out of numeric order, near the end of LoadTextTables, and only in
    ''' slot 1. A search for its assignment between TextTable129 and TextTable131 will not find it.
    ''' </summary>
    Public TextTable130(5) As String
    ''' <summary>
    ''' TextTable131 through TextTable157 all get five slots in LoadTextTables, and the block for
    ''' TextTable159 follows the TextTable157 block directly. TextTable158, declared between them,
    ''' is the one table in this stretch that is filled elsewhere and only partly.
    ''' </summary>
    Public TextTable131(5) As String
    Public TextTable132(5) As String
    Public TextTable133(5) As String
    Public TextTable134(5) As String
    Public TextTable135(5) As String
    Public TextTable136(5) As String
    Public TextTable137(5) As String
    Public TextTable138(5) As String
    Public TextTable139(5) As String
    Public TextTable140(5) As String
    Public TextTable141(5) As String
    Public TextTable142(5) As String
    Public TextTable143(5) As String
    Public TextTable144(5) As String
    Public TextTable145(5) As String
    Public TextTable146(5) As String
    Public TextTable147(5) As String
    Public TextTable148(5) As String
    Public TextTable149(5) As String
    Public TextTable150(5) As String
    Public TextTable151(5) As String
    Public TextTable152(5) As String
    Public TextTable153(5) As String
    Public TextTable154(5) As String
    Public TextTable155(5) As String
    Public TextTable156(5) As String
    Public TextTable157(5) As String
    ''' <summary>
    ''' TextTable158 is filled out of numeric order, near the end of LoadTextTables, and only in
    ''' slots 1 and 2. Slots 3 to 5 stay Nothing.
    ''' </summary>
    Public TextTable158(5) As String
    ''' <summary>
    ''' TextTable159 through TextTable394 all get five slots, which makes this the longest fully
    ''' assigned run in LoadTextTables. From TextTable395 on, only slot 1 is written.
    ''' </summary>
    Public TextTable159(5) As String
    Public TextTable160(5) As String
    Public TextTable161(5) As String
    Public TextTable162(5) As String
    Public TextTable163(5) As String
    Public TextTable164(5) As String
    Public TextTable165(5) As String
    Public TextTable166(5) As String
    Public TextTable167(5) As String
    Public TextTable168(5) As String
    Public TextTable169(5) As String
    Public TextTable170(5) As String
    Public TextTable171(5) As String
    Public TextTable172(5) As String
    Public TextTable173(5) As String
    Public TextTable174(5) As String
    Public TextTable175(5) As String
    Public TextTable176(5) As String
    Public TextTable177(5) As String
    Public TextTable178(5) As String
    Public TextTable179(5) As String
    Public TextTable180(5) As String
    Public TextTable181(5) As String
    Public TextTable182(5) As String
    Public TextTable183(5) As String
    Public TextTable184(5) As String
    Public TextTable185(5) As String
    Public TextTable186(5) As String
    Public TextTable187(5) As String
    Public TextTable188(5) As String
    Public TextTable189(5) As String
    Public TextTable190(5) As String
    Public TextTable191(5) As String
    Public TextTable192(5) As String
    Public TextTable193(5) As String
    Public TextTable194(5) As String
    Public TextTable195(5) As String
    Public TextTable196(5) As String
    Public TextTable197(5) As String
    Public TextTable198(5) As String
    Public TextTable199(5) As String
    Public TextTable200(5) As String
    Public TextTable201(5) As String
    Public TextTable202(5) As String
    Public TextTable203(5) As String
    Public TextTable204(5) As String
    Public TextTable205(5) As String
    Public TextTable206(5) As String
    Public TextTable207(5) As String
    Public TextTable208(5) As String
    Public TextTable209(5) As String
    Public TextTable210(5) As String
    Public TextTable211(5) As String
    Public TextTable212(5) As String
    Public TextTable213(5) As String
    Public TextTable214(5) As String
    Public TextTable215(5) As String
    Public TextTable216(5) As String
    Public TextTable217(5) As String
    Public TextTable218(5) As String
    Public TextTable219(5) As String
    Public TextTable220(5) As String
    Public TextTable221(5) As String
    Public TextTable222(5) As String
    Public TextTable223(5) As String
    Public TextTable224(5) As String
    Public TextTable225(5) As String
    Public TextTable226(5) As String
    Public TextTable227(5) As String
    Public TextTable228(5) As String
    Public TextTable229(5) As String
    Public TextTable230(5) As String
    Public TextTable231(5) As String
    Public TextTable232(5) As String
    Public TextTable233(5) As String
    Public TextTable234(5) As String
    Public TextTable235(5) As String
    Public TextTable236(5) As String
    Public TextTable237(5) As String
    Public TextTable238(5) As String
    Public TextTable239(5) As String
    Public TextTable240(5) As String
    Public TextTable241(5) As String
    Public TextTable242(5) As String
    Public TextTable243(5) As String
    Public TextTable244(5) As String
    Public TextTable245(5) As String
    Public TextTable246(5) As String
    Public TextTable247(5) As String
    Public TextTable248(5) As String
    Public TextTable249(5) As String
    Public TextTable250(5) As String
    Public TextTable251(5) As String
    Public TextTable252(5) As String
    Public TextTable253(5) As String
    Public TextTable254(5) As String
    Public TextTable255(5) As String
    Public TextTable256(5) As String
    Public TextTable257(5) As String
    Public TextTable258(5) As String
    Public TextTable259(5) As String
    Public TextTable260(5) As String
    Public TextTable261(5) As String
    Public TextTable262(5) As String
    Public TextTable263(5) As String
    Public TextTable264(5) As String
    Public TextTable265(5) As String
    Public TextTable266(5) As String
    Public TextTable267(5) As String
    Public TextTable268(5) As String
    Public TextTable269(5) As String
    Public TextTable270(5) As String
    Public TextTable271(5) As String
    Public TextTable272(5) As String
    Public TextTable273(5) As String
    Public TextTable274(5) As String
    Public TextTable275(5) As String
    Public TextTable276(5) As String
    Public TextTable277(5) As String
    Public TextTable278(5) As String
    Public TextTable279(5) As String
    Public TextTable280(5) As String
    Public TextTable281(5) As String
    Public TextTable282(5) As String
    Public TextTable283(5) As String
    Public TextTable284(5) As String
    Public TextTable285(5) As String
    Public TextTable286(5) As String
    Public TextTable287(5) As String
    Public TextTable288(5) As String
    Public TextTable289(5) As String
    Public TextTable290(5) As String
    Public TextTable291(5) As String
    Public TextTable292(5) As String
    Public TextTable293(5) As String
    Public TextTable294(5) As String
    Public TextTable295(5) As String
    Public TextTable296(5) As String
    Public TextTable297(5) As String
    Public TextTable298(5) As String
    Public TextTable299(5) As String
    Public TextTable300(5) As String
    Public TextTable301(5) As String
    Public TextTable302(5) As String
    Public TextTable303(5) As String
    Public TextTable304(5) As String
    Public TextTable305(5) As String
    Public TextTable306(5) As String
    Public TextTable307(5) As String
    Public TextTable308(5) As String
    Public TextTable309(5) As String
    Public TextTable310(5) As String
    Public TextTable311(5) As String
    Public TextTable312(5) As String
    Public TextTable313(5) As String
    Public TextTable314(5) As String
    Public TextTable315(5) As String
    Public TextTable316(5) As String
    Public TextTable317(5) As String
    Public TextTable318(5) As String
    Public TextTable319(5) As String
    Public TextTable320(5) As String
    Public TextTable321(5) As String
    Public TextTable322(5) As String
    Public TextTable323(5) As String
    Public TextTable324(5) As String
    Public TextTable325(5) As String
    Public TextTable326(5) As String
    Public TextTable327(5) As String
    Public TextTable328(5) As String
    Public TextTable329(5) As String
    Public TextTable330(5) As String
    Public TextTable331(5) As String
    Public TextTable332(5) As String
    Public TextTable333(5) As String
    Public TextTable334(5) As String
    Public TextTable335(5) As String
    Public TextTable336(5) As String
    Public TextTable337(5) As String
    Public TextTable338(5) As String
    Public TextTable339(5) As String
    Public TextTable340(5) As String
    Public TextTable341(5) As String
    Public TextTable342(5) As String
    Public TextTable343(5) As String
    Public TextTable344(5) As String
    Public TextTable345(5) As String
    Public TextTable346(5) As String
    Public TextTable347(5) As String
    Public TextTable348(5) As String
    Public TextTable349(5) As String
    Public TextTable350(5) As String
    Public TextTable351(5) As String
    Public TextTable352(5) As String
    Public TextTable353(5) As String
    Public TextTable354(5) As String
    Public TextTable355(5) As String
    Public TextTable356(5) As String
    Public TextTable357(5) As String
    Public TextTable358(5) As String
    Public TextTable359(5) As String
    Public TextTable360(5) As String
    Public TextTable361(5) As String
    Public TextTable362(5) As String
    Public TextTable363(5) As String
    Public TextTable364(5) As String
    Public TextTable365(5) As String
    Public TextTable366(5) As String
    Public TextTable367(5) As String
    Public TextTable368(5) As String
    Public TextTable369(5) As String
    Public TextTable370(5) As String
    Public TextTable371(5) As String
    Public TextTable372(5) As String
    Public TextTable373(5) As String
    Public TextTable374(5) As String
    Public TextTable375(5) As String
    Public TextTable376(5) As String
    Public TextTable377(5) As String
    Public TextTable378(5) As String
    Public TextTable379(5) As String
    Public TextTable380(5) As String
    Public TextTable381(5) As String
    Public TextTable382(5) As String
    Public TextTable383(5) As String
    Public TextTable384(5) As String
    Public TextTable385(5) As String
    Public TextTable386(5) As String
    Public TextTable387(5) As String
    Public TextTable388(5) As String
    Public TextTable389(5) As String
    Public TextTable390(5) As String
    Public TextTable391(5) As String
    Public TextTable392(5) As String
    Public TextTable393(5) As String
    Public TextTable394(5) As String
    ''' <summary>
    ''' From TextTable395 on, LoadTextTables sets only slot 1 of each table. Slots 2 to 5 of these
    ''' tables stay Nothing, so reading them with a language number other than 1 gives Nothing
    ''' rather than a text.
    ''' </summary>
    Public TextTable395(5) As String
    ''' <summary>
    ''' These declarations keep the bound of 5 even though LoadTextTables writes only slot 1, so
    ''' reads with languages 2 to 5 return Nothing instead of throwing. A bound below 1 would make
    ''' the slot 1 assignment itself throw IndexOutOfRangeException, and LoadTextTables would stop
    ''' before InitializeLabels.
    ''' </summary>
    Public TextTable396(5) As String
    Public TextTable397(5) As String
    Public TextTable398(5) As String
    Public TextTable399(5) As String
    Public TextTable400(5) As String
    Public TextTable401(5) As String
    Public TextTable402(5) As String
    Public TextTable403(5) As String
    Public TextTable404(5) As String
    Public TextTable405(5) As String
    Public TextTable406(5) As String
    Public TextTable407(5) As String
    Public TextTable408(5) As String
    Public TextTable409(5) As String
    Public TextTable410(5) As String
    Public TextTable411(5) As String
    Public TextTable412(5) As String
    Public TextTable413(5) As String
    Public TextTable414(5) As String
    Public TextTable415(5) As String
    Public TextTable416(5) As String
    Public TextTable417(5) As String
    Public TextTable418(5) As String
    Public TextTable419(5) As String
    Public TextTable420(5) As String
    Public TextTable421(5) As String
    Public TextTable422(5) As String
    Public TextTable423(5) As String
    Public TextTable424(5) As String
    Public TextTable425(5) As String
    Public TextTable426(5) As String
    Public TextTable427(5) As String
    Public TextTable428(5) As String
    Public TextTable429(5) As String
    Public TextTable430(5) As String
    Public TextTable431(5) As String
    Public TextTable432(5) As String
    Public TextTable433(5) As String
    Public TextTable434(5) As String
    ''' <summary>
    ''' TextTable435 is the highest-numbered table, and its slot 1 line is the last GetString call
    ''' before ColumnLabels.InitializeLabels. Slot 1 is the only slot that LoadTextTables writes for
    ''' every one of the 435 tables. Language 1 is therefore the only language for which no table is
    ''' left unassigned after a complete run.
    ''' </summary>
    Public TextTable435(5) As String

    ''' <summary>
    ''' Fills slots 1 to 5 of every table from StringTable2, one call per slot, and then calls
    ''' ColumnLabels.InitializeLabels. There is no error handling here. If any GetString call
    ''' throws, the method stops at that line. Every later slot keeps its previous value, which is
    ''' Nothing on the first run, and InitializeLabels is not called. Calling the method again makes
    ''' the same calls with the same keys and assigns every slot again. InitializeLabels also runs
    ''' again.
    ''' </summary>
    Sub LoadTextTables()
        ' Each block of up to five lines fills one table, slot 1 first and slot 5 last, and the
        ' slot number is the language number. The integer is a key passed unchanged to
        ' StringTable2.GetString. Its value has no meaning that can be read from this file, and
        ' keys are not consecutive within a table. Changing one key changes only the slot on that
        ' line, because each slot is assigned separately.
        TextTable001(1) = StringTable2.GetString(643552968)
        ' If the GetString call on this line throws, TextTable001(1) already holds its text and
        ' slots 2 to 5 keep their previous values. On a first run, language 1 is then readable for
        ' this table and languages 2 to 5 read Nothing. Every later table, TextTable130 and
        ' TextTable158 included, stays Nothing in every slot.
        TextTable001(2) = StringTable2.GetString(643608502)
        TextTable001(3) = StringTable2.GetString(643608478)
        TextTable001(4) = StringTable2.GetString(643608175)
        TextTable001(5) = StringTable2.GetString(643608135)
        ' Apart from TextTable130 and TextTable158, the blocks run in table-number order, so the
        ' failing line shows how far loading got. For example, a failure on the slot 3 line of
        ' this block leaves TextTable001 complete and TextTable002 with slots 1 and 2 set. Every
        ' later table is left unset.
        TextTable002(1) = StringTable2.GetString(643549411)
        TextTable002(2) = StringTable2.GetString(643608097)
        TextTable002(3) = StringTable2.GetString(643608078)
        TextTable002(4) = StringTable2.GetString(643608289)
        TextTable002(5) = StringTable2.GetString(643608257)
        ' Each line in a block writes a different slot, so reordering the five lines gives the
        ' same contents after a complete run. Order matters only when a call throws: lines above
        ' the failing one have been applied and lines below it have not.
        TextTable003(1) = StringTable2.GetString(643608234)
        TextTable003(2) = StringTable2.GetString(643608208)
        TextTable003(3) = StringTable2.GetString(643604855)
        TextTable003(4) = StringTable2.GetString(643604792)
        TextTable003(5) = StringTable2.GetString(643604756)
        ' On a second run, each slot here is overwritten with what GetString returns at that
        ' moment for the same key. A value that other code stored into TextTable004 after the
        ' first run is lost at the matching line, whatever that value was.
        TextTable004(1) = StringTable2.GetString(643604955)
        TextTable004(2) = StringTable2.GetString(643604924)
        TextTable004(3) = StringTable2.GetString(643604895)
        TextTable004(4) = StringTable2.GetString(643604568)
        TextTable004(5) = StringTable2.GetString(643604532)
        ' No two slots of TextTable005, TextTable006 or TextTable007 share a key. A block like
        ' this copied to start a new table needs the new name on all five lines. A copied line
        ' that still names TextTable005 would overwrite TextTable005 in that language and leave
        ' the new table's slot Nothing.
        TextTable005(1) = StringTable2.GetString(643604723)
        TextTable005(2) = StringTable2.GetString(643604680)
        TextTable005(3) = StringTable2.GetString(643604647)
        TextTable005(4) = StringTable2.GetString(643605316)
        TextTable005(5) = StringTable2.GetString(643605272)
        ' Nothing is checked between calls: whatever GetString returns is stored unchanged,
        ' including Nothing if it can return that. A reader cannot tell from the array alone
        ' whether a slot holding Nothing was never written or was written with Nothing.
        TextTable006(1) = StringTable2.GetString(643605447)
        TextTable006(2) = StringTable2.GetString(643605400)
        TextTable006(3) = StringTable2.GetString(643605107)
        TextTable006(4) = StringTable2.GetString(643605018)
        TextTable006(5) = StringTable2.GetString(643605226)
        ' The slot receives the String that this call returned. Strings cannot change in place, so
        ' later changes inside StringTable2 do not reach TextTable007(1) until LoadTextTables runs
        ' again and assigns a new value.
        TextTable007(1) = StringTable2.GetString(643605129)
        TextTable007(2) = StringTable2.GetString(643605862)
        TextTable007(3) = StringTable2.GetString(643605821)
        TextTable007(4) = StringTable2.GetString(643605996)
        TextTable007(5) = StringTable2.GetString(643605949)
        ' Slots 3, 4 and 5 of TextTable008 use the same key, so those three languages show the
        ' same text. To give one of them its own wording, its line needs a different key; editing
        ' the shared entry in StringTable2 would change all three.
        TextTable008(1) = StringTable2.GetString(643617367)
        TextTable008(2) = StringTable2.GetString(643605608)
        TextTable008(3) = StringTable2.GetString(643605597)
        ' This line calls GetString again with the key already used for slot 3 instead of copying
        ' TextTable008(3), so the shared key costs three calls. If the call on this line throws,
        ' slot 3 is set and slots 4 and 5 are not, and languages 3 to 5 no longer match.
        TextTable008(4) = StringTable2.GetString(643605597)
        TextTable008(5) = StringTable2.GetString(643605597)
        ' No key repeats within any one of TextTable009 to TextTable014. Nothing in this method
        ' checks that a key is one StringTable2 recognises. What an unrecognised key produces
        ' depends entirely on GetString.
        TextTable009(1) = StringTable2.GetString(643552250)
        TextTable009(2) = StringTable2.GetString(643605591)
        TextTable009(3) = StringTable2.GetString(643605570)
        TextTable009(4) = StringTable2.GetString(643605529)
        TextTable009(5) = StringTable2.GetString(643445617)
        ' No block writes slot 0. A reader that subtracted 1 from the language number would read
        ' slot 0 for language 1 and get Nothing. For language 5 it would read slot 4, which here
        ' is the text from the TextTable010(4) line, so each language would show its neighbour's
        ' wording.
        TextTable010(1) = StringTable2.GetString(643605757)
        TextTable010(2) = StringTable2.GetString(643605742)
        TextTable010(3) = StringTable2.GetString(643605720)
        TextTable010(4) = StringTable2.GetString(643605691)
        TextTable010(5) = StringTable2.GetString(643605657)
        ' LoadTextTables writes into the existing arrays instead of creating new ones. Code that
        ' kept a reference to the TextTable011 array itself sees the values of a later run. Code
        ' that copied a string out of a slot keeps the old string.
        TextTable011(1) = StringTable2.GetString(643605637)
        TextTable011(2) = StringTable2.GetString(643606378)
        TextTable011(3) = StringTable2.GetString(643606354)
        TextTable011(4) = StringTable2.GetString(643606301)
        TextTable011(5) = StringTable2.GetString(643606524)
        TextTable012(1) = StringTable2.GetString(643606483)
        TextTable012(2) = StringTable2.GetString(643606445)
        TextTable012(3) = StringTable2.GetString(643606410)
        TextTable012(4) = StringTable2.GetString(643606075)
        TextTable012(5) = StringTable2.GetString(643606022)
        TextTable013(1) = StringTable2.GetString(643606239)
        TextTable013(2) = StringTable2.GetString(643606189)
        TextTable013(3) = StringTable2.GetString(643606145)
        TextTable013(4) = StringTable2.GetString(643586340)
        TextTable013(5) = StringTable2.GetString(643586546)
        TextTable014(1) = StringTable2.GetString(643562317)
        TextTable014(2) = StringTable2.GetString(643586453)
        TextTable014(3) = StringTable2.GetString(643586439)
        TextTable014(4) = StringTable2.GetString(643412491)
        TextTable014(5) = StringTable2.GetString(643682449)
        ' Slots 2 and 4 of TextTable015 share one key and show the same text. Slot 3 and slot 5
        ' keys also appear in TextTable192, and the slot 5 key appears in TextTable040 too. A
        ' change to what one of those keys returns shows up in each of these tables.
        TextTable015(1) = StringTable2.GetString(643586152)
        TextTable015(2) = StringTable2.GetString(643586143)
        TextTable015(3) = StringTable2.GetString(643586131)
        ' This line uses the key already used for slot 2 and makes a fresh call. If the slot 3
        ' call just above throws, slot 2 is set and slot 4 is not. Languages 2 and 4 then differ
        ' for this table until a later run gets past this point.
        TextTable015(4) = StringTable2.GetString(643586143)
        TextTable015(5) = StringTable2.GetString(643586116)
        ' No key repeats within any one of TextTable016 to TextTable033, so inside each of these
        ' tables a change of key touches one language only. Some of their keys also appear in
        ' later tables, which the blocks of those tables point out.
        TextTable016(1) = StringTable2.GetString(643753128)
        TextTable016(2) = StringTable2.GetString(643586107)
        TextTable016(3) = StringTable2.GetString(643586081)
        TextTable016(4) = StringTable2.GetString(643753832)
        TextTable016(5) = StringTable2.GetString(643753801)
        TextTable017(1) = StringTable2.GetString(643671643)
        ' This key is also the slot 2 key of TextTable262. Editing its entry in StringTable2
        ' changes language 2 of both tables. Changing the key on this line changes only
        ' TextTable017(2).
        TextTable017(2) = StringTable2.GetString(643586298)
        TextTable017(3) = StringTable2.GetString(643586265)
        TextTable017(4) = StringTable2.GetString(643671788)
        TextTable017(5) = StringTable2.GetString(643671763)
        TextTable018(1) = StringTable2.GetString(643586210)
        TextTable018(2) = StringTable2.GetString(643586179)
        TextTable018(3) = StringTable2.GetString(643586913)
        TextTable018(4) = StringTable2.GetString(643586838)
        ' The key on this line is reused for slot 5 of TextTable278, so language 5 of the two
        ' tables shows the same text after a complete run. Rewording only one of them means giving
        ' its own line a different key.
        TextTable018(5) = StringTable2.GetString(643587057)
        TextTable019(1) = StringTable2.GetString(643761313)
        TextTable019(2) = StringTable2.GetString(643587002)
        TextTable019(3) = StringTable2.GetString(643586975)
        TextTable019(4) = StringTable2.GetString(643586944)
        TextTable019(5) = StringTable2.GetString(643586672)
        TextTable020(1) = StringTable2.GetString(643586654)
        ' This key and the one on the next line also fill slots 2 and 3 of TextTable178. Editing
        ' either entry in StringTable2 changes those languages in both tables. A run that fails
        ' between this block and the TextTable178 block leaves TextTable020 set and TextTable178
        ' not.
        TextTable020(2) = StringTable2.GetString(643586628)
        TextTable020(3) = StringTable2.GetString(643586603)
        TextTable020(4) = StringTable2.GetString(643586562)
        TextTable020(5) = StringTable2.GetString(643586787)
        TextTable021(1) = StringTable2.GetString(643586755)
        TextTable021(2) = StringTable2.GetString(643586727)
        TextTable021(3) = StringTable2.GetString(643586689)
        TextTable021(4) = StringTable2.GetString(643587414)
        TextTable021(5) = StringTable2.GetString(643587379)
        TextTable022(1) = StringTable2.GetString(643587572)
        TextTable022(2) = StringTable2.GetString(643587548)
        TextTable022(3) = StringTable2.GetString(643587526)
        TextTable022(4) = StringTable2.GetString(643587463)
        TextTable022(5) = StringTable2.GetString(643587172)
        TextTable023(1) = StringTable2.GetString(643587155)
        TextTable023(2) = StringTable2.GetString(643587128)
        TextTable023(3) = StringTable2.GetString(643587089)
        TextTable023(4) = StringTable2.GetString(643587294)
        TextTable023(5) = StringTable2.GetString(643587248)
        TextTable024(1) = StringTable2.GetString(643734345)
        ' This key and the one on the next line are reused for slots 2 and 3 of TextTable168, so
        ' languages 2 and 3 match across the two tables. Slots 1, 4 and 5 of the two tables come
        ' from different keys and can differ.
        TextTable024(2) = StringTable2.GetString(643587937)
        TextTable024(3) = StringTable2.GetString(643587906)
        TextTable024(4) = StringTable2.GetString(643587853)
        TextTable024(5) = StringTable2.GetString(643734430)
        TextTable025(1) = StringTable2.GetString(643588086)
        ' This key and the slot 4 and slot 5 keys of this table also fill the same slots of
        ' TextTable287. Only slots 1 and 3 of the two tables use different keys, so languages 1
        ' and 3 are the only ones in which the two tables can show different texts.
        TextTable025(2) = StringTable2.GetString(643588060)
        TextTable025(3) = StringTable2.GetString(643588042)
        TextTable025(4) = StringTable2.GetString(643587999)
        TextTable025(5) = StringTable2.GetString(643587971)
        TextTable026(1) = StringTable2.GetString(643587692)
        TextTable026(2) = StringTable2.GetString(643587664)
        TextTable026(3) = StringTable2.GetString(643587637)
        TextTable026(4) = StringTable2.GetString(643587588)
        TextTable026(5) = StringTable2.GetString(643587809)
        TextTable027(1) = StringTable2.GetString(643587762)
        TextTable027(2) = StringTable2.GetString(643587736)
        TextTable027(3) = StringTable2.GetString(643587719)
        TextTable027(4) = StringTable2.GetString(643584350)
        TextTable027(5) = StringTable2.GetString(643584323)
        TextTable028(1) = StringTable2.GetString(643761157)
        TextTable028(2) = StringTable2.GetString(643584297)
        TextTable028(3) = StringTable2.GetString(643584277)
        TextTable028(4) = StringTable2.GetString(643584486)
        TextTable028(5) = StringTable2.GetString(643761347)
        TextTable029(1) = StringTable2.GetString(643584451)
        TextTable029(2) = StringTable2.GetString(643584423)
        TextTable029(3) = StringTable2.GetString(643584397)
        TextTable029(4) = StringTable2.GetString(643584102)
        TextTable029(5) = StringTable2.GetString(643584054)
        TextTable030(1) = StringTable2.GetString(643584009)
        TextTable030(2) = StringTable2.GetString(643584238)
        TextTable030(3) = StringTable2.GetString(643584215)
        TextTable030(4) = StringTable2.GetString(643584160)
        TextTable030(5) = StringTable2.GetString(643584891)
        TextTable031(1) = StringTable2.GetString(643584842)
        TextTable031(2) = StringTable2.GetString(643584808)
        TextTable031(3) = StringTable2.GetString(643584783)
        TextTable031(4) = StringTable2.GetString(643584996)
        TextTable031(5) = StringTable2.GetString(643584961)
        TextTable032(1) = StringTable2.GetString(643584935)
        TextTable032(2) = StringTable2.GetString(643584914)
        TextTable032(3) = StringTable2.GetString(643584638)
        TextTable032(4) = StringTable2.GetString(643584618)
        TextTable032(5) = StringTable2.GetString(643584602)
        TextTable033(1) = StringTable2.GetString(643559760)
        TextTable033(2) = StringTable2.GetString(643710254)
        TextTable033(3) = StringTable2.GetString(643584573)
        TextTable033(4) = StringTable2.GetString(643584561)
        TextTable033(5) = StringTable2.GetString(643761659)
        ' The slot 2 key of TextTable034 is also the slot 2 key of TextTable063. Language 2 sees
        ' the same text for both.
        TextTable034(1) = StringTable2.GetString(643584551)
        TextTable034(2) = StringTable2.GetString(643495820)
        TextTable034(3) = StringTable2.GetString(643584533)
        TextTable034(4) = StringTable2.GetString(643584766)
        TextTable034(5) = StringTable2.GetString(643584745)
        ' TextTable035, TextTable036, TextTable038 and TextTable039 each use five distinct keys.
        ' Their neighbours TextTable034, TextTable037 and TextTable040 are the ones whose keys are
        ' tied to other slots or tables, as described at their own blocks.
        TextTable035(1) = StringTable2.GetString(643584724)
        TextTable035(2) = StringTable2.GetString(643584708)
        TextTable035(3) = StringTable2.GetString(643584693)
        TextTable035(4) = StringTable2.GetString(643584682)
        TextTable035(5) = StringTable2.GetString(643584671)
        TextTable036(1) = StringTable2.GetString(643530684)
        TextTable036(2) = StringTable2.GetString(643365392)
        TextTable036(3) = StringTable2.GetString(643584652)
        TextTable036(4) = StringTable2.GetString(643585404)
        TextTable036(5) = StringTable2.GetString(643366370)
        ' Slots 3 and 5 of TextTable037 use the same key, so languages 3 and 5 show the same text
        ' here.
        TextTable037(1) = StringTable2.GetString(643585389)
        TextTable037(2) = StringTable2.GetString(643585382)
        TextTable037(3) = StringTable2.GetString(643585371)
        TextTable037(4) = StringTable2.GetString(643380151)
        TextTable037(5) = StringTable2.GetString(643585371)
        TextTable038(1) = StringTable2.GetString(643707677)
        TextTable038(2) = StringTable2.GetString(643707665)
        TextTable038(3) = StringTable2.GetString(643585357)
        TextTable038(4) = StringTable2.GetString(643707902)
        TextTable038(5) = StringTable2.GetString(643707888)
        TextTable039(1) = StringTable2.GetString(643585351)
        TextTable039(2) = StringTable2.GetString(643585339)
        TextTable039(3) = StringTable2.GetString(643585326)
        TextTable039(4) = StringTable2.GetString(643585314)
        TextTable039(5) = StringTable2.GetString(643585297)
        ' The slot 5 key of TextTable040 is the same key used for slot 5 of TextTable015 and
        ' TextTable192.
        TextTable040(1) = StringTable2.GetString(643585280)
        TextTable040(2) = StringTable2.GetString(643585515)
        TextTable040(3) = StringTable2.GetString(643585484)
        TextTable040(4) = StringTable2.GetString(643585457)
        TextTable040(5) = StringTable2.GetString(643586116)
        ' From TextTable041 through TextTable050, every table has five distinct keys, so each
        ' language of each table is set by one line with its own key. An unexpected text in one
        ' language of one of these tables traces back to a single line, found by table number and
        ' slot number.
        TextTable041(1) = StringTable2.GetString(643585432)
        TextTable041(2) = StringTable2.GetString(643585150)
        TextTable041(3) = StringTable2.GetString(643585122)
        TextTable041(4) = StringTable2.GetString(643585067)
        TextTable041(5) = StringTable2.GetString(643585035)
        TextTable042(1) = StringTable2.GetString(643585255)
        TextTable042(2) = StringTable2.GetString(643585200)
        TextTable042(3) = StringTable2.GetString(643585912)
        TextTable042(4) = StringTable2.GetString(643585825)
        TextTable042(5) = StringTable2.GetString(643586024)
        TextTable043(1) = StringTable2.GetString(643585949)
        TextTable043(2) = StringTable2.GetString(643585605)
        TextTable043(3) = StringTable2.GetString(643585787)
        TextTable043(4) = StringTable2.GetString(643582308)
        TextTable043(5) = StringTable2.GetString(643582227)
        TextTable044(1) = StringTable2.GetString(643582346)
        TextTable044(2) = StringTable2.GetString(643582062)
        TextTable044(3) = StringTable2.GetString(643582034)
        TextTable044(4) = StringTable2.GetString(643582006)
        TextTable044(5) = StringTable2.GetString(643581959)
        TextTable045(1) = StringTable2.GetString(643505318)
        TextTable045(2) = StringTable2.GetString(643432682)
        TextTable045(3) = StringTable2.GetString(643452602)
        TextTable045(4) = StringTable2.GetString(643448436)
        TextTable045(5) = StringTable2.GetString(643437463)
        TextTable046(1) = StringTable2.GetString(643582150)
        TextTable046(2) = StringTable2.GetString(643582111)
        TextTable046(3) = StringTable2.GetString(643582845)
        TextTable046(4) = StringTable2.GetString(643582776)
        TextTable046(5) = StringTable2.GetString(643582730)
        TextTable047(1) = StringTable2.GetString(643582903)
        TextTable047(2) = StringTable2.GetString(643582861)
        TextTable047(3) = StringTable2.GetString(643582571)
        TextTable047(4) = StringTable2.GetString(643582506)
        TextTable047(5) = StringTable2.GetString(643582704)
        TextTable048(1) = StringTable2.GetString(643526589)
        TextTable048(2) = StringTable2.GetString(643582633)
        TextTable048(3) = StringTable2.GetString(643450941)
        TextTable048(4) = StringTable2.GetString(643461733)
        TextTable048(5) = StringTable2.GetString(643439921)
        TextTable049(1) = StringTable2.GetString(643582619)
        TextTable049(2) = StringTable2.GetString(643583357)
        TextTable049(3) = StringTable2.GetString(643583339)
        TextTable049(4) = StringTable2.GetString(643583315)
        TextTable049(5) = StringTable2.GetString(643583280)
        TextTable050(1) = StringTable2.GetString(643583245)
        TextTable050(2) = StringTable2.GetString(643583482)
        TextTable050(3) = StringTable2.GetString(643583461)
        TextTable050(4) = StringTable2.GetString(643583441)
        TextTable050(5) = StringTable2.GetString(643583414)
        ' TextTable051 uses only three distinct keys. Slots 1 and 5 share one, and slots 2 and 4
        ' share another. Only language 3 has a key of its own.
        TextTable051(1) = StringTable2.GetString(643761803)
        TextTable051(2) = StringTable2.GetString(643774847)
        TextTable051(3) = StringTable2.GetString(643774834)
        TextTable051(4) = StringTable2.GetString(643774847)
        TextTable051(5) = StringTable2.GetString(643761803)
        ' TextTable052 to TextTable056, TextTable058 to TextTable062 and TextTable064 to
        ' TextTable070 each use five distinct keys. Each of these tables can therefore show up to
        ' five different texts, one per language. TextTable051, with three distinct keys, can show
        ' at most three.
        TextTable052(1) = StringTable2.GetString(643552794)
        TextTable052(2) = StringTable2.GetString(643432480)
        TextTable052(3) = StringTable2.GetString(643583383)
        TextTable052(4) = StringTable2.GetString(643448756)
        TextTable052(5) = StringTable2.GetString(643437143)
        TextTable053(1) = StringTable2.GetString(643552838)
        TextTable053(2) = StringTable2.GetString(643432501)
        TextTable053(3) = StringTable2.GetString(643750161)
        TextTable053(4) = StringTable2.GetString(643463055)
        TextTable053(5) = StringTable2.GetString(643437407)
        TextTable054(1) = StringTable2.GetString(643583084)
        TextTable054(2) = StringTable2.GetString(643583062)
        TextTable054(3) = StringTable2.GetString(643583033)
        TextTable054(4) = StringTable2.GetString(643583010)
        TextTable054(5) = StringTable2.GetString(643582979)
        TextTable055(1) = StringTable2.GetString(643583205)
        TextTable055(2) = StringTable2.GetString(643583165)
        TextTable055(3) = StringTable2.GetString(643583128)
        TextTable055(4) = StringTable2.GetString(643583854)
        TextTable055(5) = StringTable2.GetString(643583811)
        TextTable056(1) = StringTable2.GetString(643583765)
        TextTable056(2) = StringTable2.GetString(643583745)
        TextTable056(3) = StringTable2.GetString(643583980)
        TextTable056(4) = StringTable2.GetString(643583953)
        TextTable056(5) = StringTable2.GetString(643583921)
        ' Slots 1 and 2 of TextTable057 use the same key, so languages 1 and 2 show the same text.
        TextTable057(1) = StringTable2.GetString(643583897)
        TextTable057(2) = StringTable2.GetString(643583897)
        TextTable057(3) = StringTable2.GetString(643583881)
        TextTable057(4) = StringTable2.GetString(643583580)
        TextTable057(5) = StringTable2.GetString(643583559)
        TextTable058(1) = StringTable2.GetString(643760927)
        TextTable058(2) = StringTable2.GetString(643583530)
        TextTable058(3) = StringTable2.GetString(643583512)
        TextTable058(4) = StringTable2.GetString(643761121)
        TextTable058(5) = StringTable2.GetString(643761110)
        TextTable059(1) = StringTable2.GetString(643761254)
        TextTable059(2) = StringTable2.GetString(643761235)
        TextTable059(3) = StringTable2.GetString(643761212)
        TextTable059(4) = StringTable2.GetString(643761198)
        TextTable059(5) = StringTable2.GetString(643761178)
        TextTable060(1) = StringTable2.GetString(643583743)
        TextTable060(2) = StringTable2.GetString(643583713)
        TextTable060(3) = StringTable2.GetString(643583688)
        TextTable060(4) = StringTable2.GetString(643583633)
        TextTable060(5) = StringTable2.GetString(643580280)
        TextTable061(1) = StringTable2.GetString(643580256)
        TextTable061(2) = StringTable2.GetString(643580229)
        TextTable061(3) = StringTable2.GetString(643580206)
        TextTable061(4) = StringTable2.GetString(643580407)
        TextTable061(5) = StringTable2.GetString(643580368)
        TextTable062(1) = StringTable2.GetString(643580346)
        TextTable062(2) = StringTable2.GetString(643580312)
        TextTable062(3) = StringTable2.GetString(643580025)
        TextTable062(4) = StringTable2.GetString(643579964)
        TextTable062(5) = StringTable2.GetString(643579927)
        ' The slot 2 key of TextTable063 also serves TextTable034 slot 2.
        TextTable063(1) = StringTable2.GetString(643690135)
        TextTable063(2) = StringTable2.GetString(643495820)
        TextTable063(3) = StringTable2.GetString(643690120)
        TextTable063(4) = StringTable2.GetString(643686775)
        TextTable063(5) = StringTable2.GetString(643686762)
        TextTable064(1) = StringTable2.GetString(643580144)
        TextTable064(2) = StringTable2.GetString(643580120)
        TextTable064(3) = StringTable2.GetString(643580096)
        TextTable064(4) = StringTable2.GetString(643580059)
        TextTable064(5) = StringTable2.GetString(643580032)
        TextTable065(1) = StringTable2.GetString(643760220)
        TextTable065(2) = StringTable2.GetString(643760207)
        TextTable065(3) = StringTable2.GetString(643769554)
        TextTable065(4) = StringTable2.GetString(643769537)
        TextTable065(5) = StringTable2.GetString(643760176)
        TextTable066(1) = StringTable2.GetString(643580767)
        TextTable066(2) = StringTable2.GetString(643580736)
        TextTable066(3) = StringTable2.GetString(643580711)
        TextTable066(4) = StringTable2.GetString(643580685)
        TextTable066(5) = StringTable2.GetString(643580918)
        TextTable067(1) = StringTable2.GetString(643623592)
        TextTable067(2) = StringTable2.GetString(643580889)
        TextTable067(3) = StringTable2.GetString(643580861)
        TextTable067(4) = StringTable2.GetString(643770253)
        TextTable067(5) = StringTable2.GetString(643695235)
        TextTable068(1) = StringTable2.GetString(643580812)
        TextTable068(2) = StringTable2.GetString(643580534)
        TextTable068(3) = StringTable2.GetString(643580504)
        TextTable068(4) = StringTable2.GetString(643760969)
        TextTable068(5) = StringTable2.GetString(643760947)
        TextTable069(1) = StringTable2.GetString(643580484)
        TextTable069(2) = StringTable2.GetString(643580453)
        TextTable069(3) = StringTable2.GetString(643580428)
        TextTable069(4) = StringTable2.GetString(643769857)
        TextTable069(5) = StringTable2.GetString(643695895)
        TextTable070(1) = StringTable2.GetString(643563357)
        TextTable070(2) = StringTable2.GetString(643580615)
        TextTable070(3) = StringTable2.GetString(643580590)
        TextTable070(4) = StringTable2.GetString(643770012)
        TextTable070(5) = StringTable2.GetString(643769989)
        ' Only slot 1 of TextTable071 is assigned, and the next line moves straight to
        ' TextTable072. Slots 2 to 5 keep their default of Nothing.
        TextTable071(1) = StringTable2.GetString(643761268)
        TextTable072(1) = StringTable2.GetString(643580570)
        TextTable072(2) = StringTable2.GetString(643581302)
        TextTable072(3) = StringTable2.GetString(643581265)
        TextTable072(4) = StringTable2.GetString(643581235)
        TextTable072(5) = StringTable2.GetString(643581198)
        TextTable073(1) = StringTable2.GetString(643581409)
        TextTable073(2) = StringTable2.GetString(643581383)
        TextTable073(3) = StringTable2.GetString(643581354)
        TextTable073(4) = StringTable2.GetString(643581033)
        TextTable073(5) = StringTable2.GetString(643580994)
        TextTable074(1) = StringTable2.GetString(643531888)
        TextTable074(2) = StringTable2.GetString(643404458)
        TextTable074(3) = StringTable2.GetString(643580963)
        TextTable074(4) = StringTable2.GetString(643402690)
        TextTable074(5) = StringTable2.GetString(643580940)
        ' Slots 2 and 5 of TextTable075 share one key, and the same key fills TextTable131 slot 5.
        TextTable075(1) = StringTable2.GetString(643562796)
        TextTable075(2) = StringTable2.GetString(643690169)
        TextTable075(3) = StringTable2.GetString(643690157)
        TextTable075(4) = StringTable2.GetString(643690151)
        TextTable075(5) = StringTable2.GetString(643690169)
        ' TextTable076 through TextTable086 use five distinct keys each. Inside each of these
        ' blocks the lines run from slot 1 to slot 5, so the fourth line of a block is the one a
        ' language 4 reader sees.
        TextTable076(1) = StringTable2.GetString(643580931)
        TextTable076(2) = StringTable2.GetString(643581153)
        TextTable076(3) = StringTable2.GetString(643581135)
        TextTable076(4) = StringTable2.GetString(643581082)
        TextTable076(5) = StringTable2.GetString(643581809)
        TextTable077(1) = StringTable2.GetString(643581776)
        TextTable077(2) = StringTable2.GetString(643581738)
        TextTable077(3) = StringTable2.GetString(643581710)
        TextTable077(4) = StringTable2.GetString(643581883)
        TextTable077(5) = StringTable2.GetString(643581833)
        TextTable078(1) = StringTable2.GetString(643581480)
        TextTable078(2) = StringTable2.GetString(643581450)
        TextTable078(3) = StringTable2.GetString(643581673)
        TextTable078(4) = StringTable2.GetString(643581616)
        TextTable078(5) = StringTable2.GetString(643581580)
        TextTable079(1) = StringTable2.GetString(643665962)
        TextTable079(2) = StringTable2.GetString(643665949)
        TextTable079(3) = StringTable2.GetString(643665943)
        TextTable079(4) = StringTable2.GetString(643665929)
        TextTable079(5) = StringTable2.GetString(643665923)
        TextTable080(1) = StringTable2.GetString(643666165)
        TextTable080(2) = StringTable2.GetString(643666158)
        TextTable080(3) = StringTable2.GetString(643761862)
        TextTable080(4) = StringTable2.GetString(643666145)
        TextTable080(5) = StringTable2.GetString(643666139)
        TextTable081(1) = StringTable2.GetString(643594605)
        TextTable081(2) = StringTable2.GetString(643594571)
        TextTable081(3) = StringTable2.GetString(643594528)
        TextTable081(4) = StringTable2.GetString(643594701)
        TextTable081(5) = StringTable2.GetString(643594646)
        TextTable082(1) = StringTable2.GetString(643594346)
        TextTable082(2) = StringTable2.GetString(643594301)
        TextTable082(3) = StringTable2.GetString(643594252)
        TextTable082(4) = StringTable2.GetString(643594407)
        TextTable082(5) = StringTable2.GetString(643595105)
        TextTable083(1) = StringTable2.GetString(643595262)
        TextTable083(2) = StringTable2.GetString(643595242)
        TextTable083(3) = StringTable2.GetString(643595216)
        TextTable083(4) = StringTable2.GetString(643595185)
        TextTable083(5) = StringTable2.GetString(643595166)
        TextTable084(1) = StringTable2.GetString(643595137)
        TextTable084(2) = StringTable2.GetString(643594851)
        TextTable084(3) = StringTable2.GetString(643594811)
        TextTable084(4) = StringTable2.GetString(643594978)
        TextTable084(5) = StringTable2.GetString(643594935)
        TextTable085(1) = StringTable2.GetString(643595624)
        TextTable085(2) = StringTable2.GetString(643595591)
        TextTable085(3) = StringTable2.GetString(643595554)
        TextTable085(4) = StringTable2.GetString(643595721)
        TextTable085(5) = StringTable2.GetString(643595678)
        TextTable086(1) = StringTable2.GetString(643595349)
        TextTable086(2) = StringTable2.GetString(643595332)
        TextTable086(3) = StringTable2.GetString(643595314)
        TextTable086(4) = StringTable2.GetString(643595517)
        TextTable086(5) = StringTable2.GetString(643595500)
        ' These two tables get only slot 1. Slots 2 to 5 of TextTable087 and TextTable088 stay
        ' Nothing.
        TextTable087(1) = StringTable2.GetString(643595486)
        ' TextTable087 and this table sit between two fully loaded blocks. After a complete run,
        ' reading TextTable086, TextTable087, TextTable088 and TextTable089 with language 2 gives
        ' text, Nothing, Nothing and text in turn. With language 1, all four give text.
        TextTable088(1) = StringTable2.GetString(643595435)
        ' TextTable089 through TextTable097 use five distinct keys each. After a complete run, all
        ' five languages of these tables are written, each from a key that no other slot of the
        ' same table uses.
        TextTable089(1) = StringTable2.GetString(643596146)
        TextTable089(2) = StringTable2.GetString(643596127)
        TextTable089(3) = StringTable2.GetString(643596099)
        TextTable089(4) = StringTable2.GetString(643596069)
        TextTable089(5) = StringTable2.GetString(643596284)
        TextTable090(1) = StringTable2.GetString(643596247)
        TextTable090(2) = StringTable2.GetString(643596202)
        TextTable090(3) = StringTable2.GetString(643595893)
        TextTable090(4) = StringTable2.GetString(643595784)
        TextTable090(5) = StringTable2.GetString(643595966)
        TextTable091(1) = StringTable2.GetString(643592525)
        TextTable091(2) = StringTable2.GetString(643592491)
        TextTable091(3) = StringTable2.GetString(643592702)
        TextTable091(4) = StringTable2.GetString(643592617)
        TextTable091(5) = StringTable2.GetString(643592309)
        TextTable092(1) = StringTable2.GetString(643559925)
        TextTable092(2) = StringTable2.GetString(643760541)
        TextTable092(3) = StringTable2.GetString(643760526)
        TextTable092(4) = StringTable2.GetString(643760254)
        TextTable092(5) = StringTable2.GetString(643760238)
        TextTable093(1) = StringTable2.GetString(643592232)
        TextTable093(2) = StringTable2.GetString(643592222)
        TextTable093(3) = StringTable2.GetString(643592205)
        TextTable093(4) = StringTable2.GetString(643592193)
        TextTable093(5) = StringTable2.GetString(643592443)
        TextTable094(1) = StringTable2.GetString(643592431)
        TextTable094(2) = StringTable2.GetString(643592414)
        TextTable094(3) = StringTable2.GetString(643592395)
        TextTable094(4) = StringTable2.GetString(643592378)
        TextTable094(5) = StringTable2.GetString(643592348)
        TextTable095(1) = StringTable2.GetString(643592321)
        TextTable095(2) = StringTable2.GetString(643593083)
        TextTable095(3) = StringTable2.GetString(643593064)
        TextTable095(4) = StringTable2.GetString(643593045)
        TextTable095(5) = StringTable2.GetString(643593031)
        TextTable096(1) = StringTable2.GetString(643681452)
        TextTable096(2) = StringTable2.GetString(643444158)
        TextTable096(3) = StringTable2.GetString(643593018)
        TextTable096(4) = StringTable2.GetString(643592985)
        TextTable096(5) = StringTable2.GetString(643423798)
        TextTable097(1) = StringTable2.GetString(643592973)
        TextTable097(2) = StringTable2.GetString(643592966)
        TextTable097(3) = StringTable2.GetString(643593204)
        TextTable097(4) = StringTable2.GetString(643593193)
        TextTable097(5) = StringTable2.GetString(643593186)
        ' Slots 1 and 5 of TextTable098 share a key. All five keys of this table match
        ' TextTable205 slot for slot, so the two tables hold the same texts in every language.
        ' They are still separate arrays, so changing a key in one block does not affect the
        ' other.
        TextTable098(1) = StringTable2.GetString(643522213)
        TextTable098(2) = StringTable2.GetString(643384878)
        TextTable098(3) = StringTable2.GetString(643593171)
        TextTable098(4) = StringTable2.GetString(643398211)
        TextTable098(5) = StringTable2.GetString(643522213)
        ' TextTable099 uses one key for slots 1, 2, 4 and 5. Only slot 3 has a different key, so
        ' only language 3 can show different wording.
        TextTable099(1) = StringTable2.GetString(643593150)
        TextTable099(2) = StringTable2.GetString(643593150)
        TextTable099(3) = StringTable2.GetString(643593135)
        TextTable099(4) = StringTable2.GetString(643593150)
        TextTable099(5) = StringTable2.GetString(643593150)
        ' TextTable100 through TextTable122 each have five distinct keys. No table in this long
        ' stretch shares a key between its own slots, so rewording one language of one table needs
        ' a change to one line.
        TextTable100(1) = StringTable2.GetString(643593110)
        TextTable100(2) = StringTable2.GetString(643592830)
        TextTable100(3) = StringTable2.GetString(643592810)
        TextTable100(4) = StringTable2.GetString(643592757)
        TextTable100(5) = StringTable2.GetString(643592735)
        TextTable101(1) = StringTable2.GetString(643592714)
        TextTable101(2) = StringTable2.GetString(643592945)
        TextTable101(3) = StringTable2.GetString(643592928)
        TextTable101(4) = StringTable2.GetString(643592889)
        TextTable101(5) = StringTable2.GetString(643592874)
        TextTable102(1) = StringTable2.GetString(643592849)
        TextTable102(2) = StringTable2.GetString(643592836)
        TextTable102(3) = StringTable2.GetString(643593589)
        TextTable102(4) = StringTable2.GetString(643593579)
        TextTable102(5) = StringTable2.GetString(643593561)
        TextTable103(1) = StringTable2.GetString(643593549)
        TextTable103(2) = StringTable2.GetString(643593539)
        TextTable103(3) = StringTable2.GetString(643593523)
        TextTable103(4) = StringTable2.GetString(643593494)
        TextTable103(5) = StringTable2.GetString(643593474)
        TextTable104(1) = StringTable2.GetString(643551065)
        TextTable104(2) = StringTable2.GetString(643432988)
        TextTable104(3) = StringTable2.GetString(643447720)
        TextTable104(4) = StringTable2.GetString(643444844)
        TextTable104(5) = StringTable2.GetString(643446427)
        TextTable105(1) = StringTable2.GetString(643550320)
        TextTable105(2) = StringTable2.GetString(643433356)
        TextTable105(3) = StringTable2.GetString(643593715)
        TextTable105(4) = StringTable2.GetString(643445222)
        TextTable105(5) = StringTable2.GetString(643446331)
        TextTable106(1) = StringTable2.GetString(643593676)
        TextTable106(2) = StringTable2.GetString(643593662)
        TextTable106(3) = StringTable2.GetString(643593642)
        TextTable106(4) = StringTable2.GetString(643593623)
        TextTable106(5) = StringTable2.GetString(643593341)
        TextTable107(1) = StringTable2.GetString(643593312)
        TextTable107(2) = StringTable2.GetString(643593294)
        TextTable107(3) = StringTable2.GetString(643593274)
        TextTable107(4) = StringTable2.GetString(643593243)
        TextTable107(5) = StringTable2.GetString(643593220)
        TextTable108(1) = StringTable2.GetString(643593441)
        TextTable108(2) = StringTable2.GetString(643593419)
        TextTable108(3) = StringTable2.GetString(643593389)
        TextTable108(4) = StringTable2.GetString(643594094)
        TextTable108(5) = StringTable2.GetString(643594071)
        TextTable109(1) = StringTable2.GetString(643594016)
        TextTable109(2) = StringTable2.GetString(643593994)
        TextTable109(3) = StringTable2.GetString(643594218)
        TextTable109(4) = StringTable2.GetString(643594153)
        TextTable109(5) = StringTable2.GetString(643594120)
        TextTable110(1) = StringTable2.GetString(643593813)
        TextTable110(2) = StringTable2.GetString(643593790)
        TextTable110(3) = StringTable2.GetString(643593758)
        TextTable110(4) = StringTable2.GetString(643593953)
        TextTable110(5) = StringTable2.GetString(643593920)
        TextTable111(1) = StringTable2.GetString(643593873)
        TextTable111(2) = StringTable2.GetString(643590522)
        TextTable111(3) = StringTable2.GetString(643590491)
        TextTable111(4) = StringTable2.GetString(643590422)
        TextTable111(5) = StringTable2.GetString(643590639)
        TextTable112(1) = StringTable2.GetString(643590582)
        TextTable112(2) = StringTable2.GetString(643590554)
        TextTable112(3) = StringTable2.GetString(643590265)
        TextTable112(4) = StringTable2.GetString(643590222)
        TextTable112(5) = StringTable2.GetString(643590177)
        TextTable113(1) = StringTable2.GetString(643590148)
        TextTable113(2) = StringTable2.GetString(643590369)
        TextTable113(3) = StringTable2.GetString(643590343)
        TextTable113(4) = StringTable2.GetString(643591030)
        TextTable113(5) = StringTable2.GetString(643590982)
        TextTable114(1) = StringTable2.GetString(643590923)
        TextTable114(2) = StringTable2.GetString(643591145)
        TextTable114(3) = StringTable2.GetString(643591125)
        TextTable114(4) = StringTable2.GetString(643591076)
        TextTable114(5) = StringTable2.GetString(643591048)
        TextTable115(1) = StringTable2.GetString(643590768)
        TextTable115(2) = StringTable2.GetString(643590742)
        TextTable115(3) = StringTable2.GetString(643590718)
        TextTable115(4) = StringTable2.GetString(643590669)
        TextTable115(5) = StringTable2.GetString(643590896)
        TextTable116(1) = StringTable2.GetString(643590871)
        TextTable116(2) = StringTable2.GetString(643590843)
        TextTable116(3) = StringTable2.GetString(643590814)
        TextTable116(4) = StringTable2.GetString(643591521)
        TextTable116(5) = StringTable2.GetString(643591490)
        TextTable117(1) = StringTable2.GetString(643591457)
        TextTable117(2) = StringTable2.GetString(643591429)
        TextTable117(3) = StringTable2.GetString(643591649)
        TextTable117(4) = StringTable2.GetString(643591598)
        TextTable117(5) = StringTable2.GetString(643591556)
        TextTable118(1) = StringTable2.GetString(643591269)
        TextTable118(2) = StringTable2.GetString(643591239)
        TextTable118(3) = StringTable2.GetString(643591198)
        TextTable118(4) = StringTable2.GetString(643591389)
        TextTable118(5) = StringTable2.GetString(643591344)
        TextTable119(1) = StringTable2.GetString(643592027)
        TextTable119(2) = StringTable2.GetString(643591993)
        TextTable119(3) = StringTable2.GetString(643591960)
        TextTable119(4) = StringTable2.GetString(643592133)
        TextTable119(5) = StringTable2.GetString(643592098)
        TextTable120(1) = StringTable2.GetString(643592073)
        TextTable120(2) = StringTable2.GetString(643591791)
        TextTable120(3) = StringTable2.GetString(643591745)
        TextTable120(4) = StringTable2.GetString(643591686)
        TextTable120(5) = StringTable2.GetString(643591909)
        TextTable121(1) = StringTable2.GetString(643591830)
        TextTable121(2) = StringTable2.GetString(643591819)
        TextTable121(3) = StringTable2.GetString(643588476)
        TextTable121(4) = StringTable2.GetString(643588459)
        TextTable121(5) = StringTable2.GetString(643588445)
        TextTable122(1) = StringTable2.GetString(643588434)
        TextTable122(2) = StringTable2.GetString(643588388)
        TextTable122(3) = StringTable2.GetString(643588354)
        TextTable122(4) = StringTable2.GetString(643588531)
        TextTable122(5) = StringTable2.GetString(643588485)
        ' Slots 2 and 4 of TextTable123 share one key.
        TextTable123(1) = StringTable2.GetString(643588160)
        TextTable123(2) = StringTable2.GetString(643588148)
        TextTable123(3) = StringTable2.GetString(643416834)
        TextTable123(4) = StringTable2.GetString(643588148)
        TextTable123(5) = StringTable2.GetString(643588137)
        ' The slot 2 key of TextTable124 is reused for TextTable207 slot 2.
        TextTable124(1) = StringTable2.GetString(643588127)
        TextTable124(2) = StringTable2.GetString(643588105)
        TextTable124(3) = StringTable2.GetString(643588351)
        TextTable124(4) = StringTable2.GetString(643588304)
        TextTable124(5) = StringTable2.GetString(643588288)
        ' TextTable125 uses five distinct keys. By contrast, TextTable123 repeats a key inside its
        ' own slots, TextTable124 shares a key with TextTable207, and TextTable126 and
        ' TextTable127 share all of theirs.
        TextTable125(1) = StringTable2.GetString(643588259)
        TextTable125(2) = StringTable2.GetString(643588894)
        TextTable125(3) = StringTable2.GetString(643589024)
        TextTable125(4) = StringTable2.GetString(643588609)
        TextTable125(5) = StringTable2.GetString(643588771)
        ' TextTable126 and TextTable127 are filled with identical keys in every slot, so they hold
        ' the same texts. Changing a key in one block leaves the other table unchanged.
        TextTable126(1) = StringTable2.GetString(643589584)
        TextTable126(2) = StringTable2.GetString(643589199)
        TextTable126(3) = StringTable2.GetString(643589311)
        TextTable126(4) = StringTable2.GetString(643590088)
        TextTable126(5) = StringTable2.GetString(643589677)
        ' If any call in this block throws, TextTable126 is already complete while TextTable127 is
        ' partly or wholly unset. The two tables hold the same texts only after a run that gets
        ' past the slot 5 line of this block.
        TextTable127(1) = StringTable2.GetString(643589584)
        TextTable127(2) = StringTable2.GetString(643589199)
        TextTable127(3) = StringTable2.GetString(643589311)
        TextTable127(4) = StringTable2.GetString(643590088)
        TextTable127(5) = StringTable2.GetString(643589677)
        TextTable128(1) = StringTable2.GetString(643569978)
        TextTable128(2) = StringTable2.GetString(643569955)
        TextTable128(3) = StringTable2.GetString(643569934)
        TextTable128(4) = StringTable2.GetString(643570145)
        TextTable128(5) = StringTable2.GetString(643570119)
        TextTable129(1) = StringTable2.GetString(643553129)
        TextTable129(2) = StringTable2.GetString(643570074)
        TextTable129(3) = StringTable2.GetString(643569740)
        TextTable129(4) = StringTable2.GetString(643569865)
        ' No assignment for TextTable130 appears at this point in the sequence. It is set near the
        ' end of the method, in slot 1 only.
        TextTable129(5) = StringTable2.GetString(643445398)
        ' The slot 5 key of TextTable131 is the one shared by slots 2 and 5 of TextTable075.
        TextTable131(1) = StringTable2.GetString(643569810)
        TextTable131(2) = StringTable2.GetString(643570544)
        TextTable131(3) = StringTable2.GetString(643570522)
        TextTable131(4) = StringTable2.GetString(643570463)
        TextTable131(5) = StringTable2.GetString(643690169)
        ' TextTable132 to TextTable134 and TextTable136 to TextTable144 use five distinct keys
        ' each, so no two languages of any one of these tables are tied to a single key.
        TextTable132(1) = StringTable2.GetString(643570434)
        TextTable132(2) = StringTable2.GetString(643570652)
        TextTable132(3) = StringTable2.GetString(643570621)
        TextTable132(4) = StringTable2.GetString(643570589)
        TextTable132(5) = StringTable2.GetString(643570301)
        TextTable133(1) = StringTable2.GetString(643570274)
        TextTable133(2) = StringTable2.GetString(643570237)
        TextTable133(3) = StringTable2.GetString(643570204)
        TextTable133(4) = StringTable2.GetString(643570178)
        TextTable133(5) = StringTable2.GetString(643570403)
        TextTable134(1) = StringTable2.GetString(643570374)
        TextTable134(2) = StringTable2.GetString(643570360)
        TextTable134(3) = StringTable2.GetString(643450359)
        TextTable134(4) = StringTable2.GetString(643570349)
        TextTable134(5) = StringTable2.GetString(643570342)
        ' Slots 3 and 5 of TextTable135 share one key.
        TextTable135(1) = StringTable2.GetString(643570334)
        TextTable135(2) = StringTable2.GetString(643570323)
        TextTable135(3) = StringTable2.GetString(643570305)
        TextTable135(4) = StringTable2.GetString(643571067)
        TextTable135(5) = StringTable2.GetString(643570305)
        TextTable136(1) = StringTable2.GetString(643553012)
        TextTable136(2) = StringTable2.GetString(643432456)
        TextTable136(3) = StringTable2.GetString(643571052)
        TextTable136(4) = StringTable2.GetString(643570979)
        TextTable136(5) = StringTable2.GetString(643446163)
        TextTable137(1) = StringTable2.GetString(643571182)
        TextTable137(2) = StringTable2.GetString(643571144)
        TextTable137(3) = StringTable2.GetString(643571115)
        TextTable137(4) = StringTable2.GetString(643571080)
        TextTable137(5) = StringTable2.GetString(643570785)
        TextTable138(1) = StringTable2.GetString(643553235)
        TextTable138(2) = StringTable2.GetString(643432523)
        TextTable138(3) = StringTable2.GetString(643570764)
        TextTable138(4) = StringTable2.GetString(643448797)
        TextTable138(5) = StringTable2.GetString(643446181)
        TextTable139(1) = StringTable2.GetString(643570725)
        TextTable139(2) = StringTable2.GetString(643570688)
        TextTable139(3) = StringTable2.GetString(643570897)
        TextTable139(4) = StringTable2.GetString(643571582)
        TextTable139(5) = StringTable2.GetString(643571529)
        TextTable140(1) = StringTable2.GetString(643678478)
        TextTable140(2) = StringTable2.GetString(643678466)
        TextTable140(3) = StringTable2.GetString(643678711)
        TextTable140(4) = StringTable2.GetString(643678688)
        TextTable140(5) = StringTable2.GetString(643678678)
        TextTable141(1) = StringTable2.GetString(643571704)
        TextTable141(2) = StringTable2.GetString(643571687)
        TextTable141(3) = StringTable2.GetString(643571668)
        TextTable141(4) = StringTable2.GetString(643571645)
        TextTable141(5) = StringTable2.GetString(643571626)
        TextTable142(1) = StringTable2.GetString(643571589)
        TextTable142(2) = StringTable2.GetString(643571322)
        TextTable142(3) = StringTable2.GetString(643571304)
        TextTable142(4) = StringTable2.GetString(643571292)
        TextTable142(5) = StringTable2.GetString(643571282)
        TextTable143(1) = StringTable2.GetString(643678666)
        TextTable143(2) = StringTable2.GetString(643678654)
        TextTable143(3) = StringTable2.GetString(643678632)
        TextTable143(4) = StringTable2.GetString(643571265)
        TextTable143(5) = StringTable2.GetString(643571251)
        TextTable144(1) = StringTable2.GetString(643620611)
        TextTable144(2) = StringTable2.GetString(643571232)
        TextTable144(3) = StringTable2.GetString(643571212)
        TextTable144(4) = StringTable2.GetString(643571431)
        TextTable144(5) = StringTable2.GetString(643571405)
        ' The slot 5 key of TextTable145 is also used for slot 5 of TextTable146 and TextTable237.
        TextTable145(1) = StringTable2.GetString(643571381)
        TextTable145(2) = StringTable2.GetString(643571372)
        TextTable145(3) = StringTable2.GetString(643571367)
        TextTable145(4) = StringTable2.GetString(643571354)
        TextTable145(5) = StringTable2.GetString(643419461)
        ' No table from TextTable145 through TextTable153 repeats a key among its own slots. The
        ' slot 5 line of this table uses a key that is also used elsewhere, so language 5 of
        ' TextTable145, TextTable146 and TextTable237 changes together when that entry in
        ' StringTable2 changes.
        TextTable146(1) = StringTable2.GetString(643571341)
        TextTable146(2) = StringTable2.GetString(643571332)
        TextTable146(3) = StringTable2.GetString(643567999)
        TextTable146(4) = StringTable2.GetString(643567982)
        TextTable146(5) = StringTable2.GetString(643419461)
        TextTable147(1) = StringTable2.GetString(643567964)
        TextTable147(2) = StringTable2.GetString(643567902)
        TextTable147(3) = StringTable2.GetString(643568096)
        TextTable147(4) = StringTable2.GetString(643567721)
        TextTable147(5) = StringTable2.GetString(643567632)
        TextTable148(1) = StringTable2.GetString(643567829)
        TextTable148(2) = StringTable2.GetString(643567763)
        TextTable148(3) = StringTable2.GetString(643568465)
        TextTable148(4) = StringTable2.GetString(643568610)
        TextTable148(5) = StringTable2.GetString(643568522)
        TextTable149(1) = StringTable2.GetString(643568200)
        TextTable149(2) = StringTable2.GetString(643568133)
        TextTable149(3) = StringTable2.GetString(643568332)
        TextTable149(4) = StringTable2.GetString(643568987)
        TextTable149(5) = StringTable2.GetString(643568899)
        TextTable150(1) = StringTable2.GetString(643569089)
        TextTable150(2) = StringTable2.GetString(643569027)
        TextTable150(3) = StringTable2.GetString(643568706)
        TextTable150(4) = StringTable2.GetString(643568841)
        TextTable150(5) = StringTable2.GetString(643569527)
        TextTable151(1) = StringTable2.GetString(643569646)
        TextTable151(2) = StringTable2.GetString(643569572)
        TextTable151(3) = StringTable2.GetString(643569251)
        TextTable151(4) = StringTable2.GetString(643569394)
        TextTable151(5) = StringTable2.GetString(643569319)
        TextTable152(1) = StringTable2.GetString(643565860)
        TextTable152(2) = StringTable2.GetString(643566049)
        TextTable152(3) = StringTable2.GetString(643565985)
        TextTable152(4) = StringTable2.GetString(643565618)
        TextTable152(5) = StringTable2.GetString(643565781)
        TextTable153(1) = StringTable2.GetString(643566410)
        TextTable153(2) = StringTable2.GetString(643566393)
        TextTable153(3) = StringTable2.GetString(643566381)
        TextTable153(4) = StringTable2.GetString(643566356)
        TextTable153(5) = StringTable2.GetString(643566347)
        ' TextTable154 uses one key for slots 1, 3 and 5. Only languages 2 and 4 have keys of
        ' their own.
        TextTable154(1) = StringTable2.GetString(643518813)
        TextTable154(2) = StringTable2.GetString(643475037)
        TextTable154(3) = StringTable2.GetString(643518813)
        TextTable154(4) = StringTable2.GetString(643459952)
        TextTable154(5) = StringTable2.GetString(643518813)
        ' Slots 1 and 2 of TextTable155 share one key.
        TextTable155(1) = StringTable2.GetString(643559718)
        TextTable155(2) = StringTable2.GetString(643559718)
        TextTable155(3) = StringTable2.GetString(643566582)
        TextTable155(4) = StringTable2.GetString(643398217)
        TextTable155(5) = StringTable2.GetString(643398772)
        ' Slots 2 and 5 of TextTable156 share one key.
        TextTable156(1) = StringTable2.GetString(643518769)
        TextTable156(2) = StringTable2.GetString(643385059)
        TextTable156(3) = StringTable2.GetString(643566567)
        TextTable156(4) = StringTable2.GetString(643566548)
        TextTable156(5) = StringTable2.GetString(643385059)
        ' TextTable157 uses just two keys, one for slots 1 to 3 and one for slots 4 and 5.
        TextTable157(1) = StringTable2.GetString(643566529)
        TextTable157(2) = StringTable2.GetString(643566529)
        TextTable157(3) = StringTable2.GetString(643566529)
        TextTable157(4) = StringTable2.GetString(643397660)
        ' No assignment for TextTable158 appears at this point in the sequence. It is set near the
        ' end of the method, in slots 1 and 2 only.
        TextTable157(5) = StringTable2.GetString(643397660)
        ' TextTable158 is written only after TextTable412. A run that stops after this block but
        ' before those late lines leaves TextTable157 and TextTable159 loaded while TextTable158
        ' is still Nothing in every slot.
        TextTable159(1) = StringTable2.GetString(643566516)
        TextTable159(2) = StringTable2.GetString(643566503)
        TextTable159(3) = StringTable2.GetString(643566472)
        TextTable159(4) = StringTable2.GetString(643566189)
        TextTable159(5) = StringTable2.GetString(643566161)
        TextTable160(1) = StringTable2.GetString(643566130)
        TextTable160(2) = StringTable2.GetString(643566114)
        TextTable160(3) = StringTable2.GetString(643566092)
        TextTable160(4) = StringTable2.GetString(643566331)
        TextTable160(5) = StringTable2.GetString(643566309)
        TextTable161(1) = StringTable2.GetString(643566294)
        TextTable161(2) = StringTable2.GetString(643566272)
        TextTable161(3) = StringTable2.GetString(643566259)
        TextTable161(4) = StringTable2.GetString(643461395)
        TextTable161(5) = StringTable2.GetString(643566236)
        TextTable162(1) = StringTable2.GetString(643562101)
        TextTable162(2) = StringTable2.GetString(643566222)
        TextTable162(3) = StringTable2.GetString(643566964)
        TextTable162(4) = StringTable2.GetString(643566944)
        TextTable162(5) = StringTable2.GetString(643624326)
        ' Slots 3 and 5 of TextTable163 share one key. The slot 4 key is also the slot 4 key of
        ' TextTable297.
        TextTable163(1) = StringTable2.GetString(643746613)
        TextTable163(2) = StringTable2.GetString(643746601)
        TextTable163(3) = StringTable2.GetString(643746589)
        TextTable163(4) = StringTable2.GetString(643746582)
        TextTable163(5) = StringTable2.GetString(643746589)
        ' The slot 5 key of TextTable164 is reused for TextTable350 slot 5.
        TextTable164(1) = StringTable2.GetString(643566922)
        TextTable164(2) = StringTable2.GetString(643566902)
        TextTable164(3) = StringTable2.GetString(643566882)
        TextTable164(4) = StringTable2.GetString(643567079)
        TextTable164(5) = StringTable2.GetString(643567055)
        ' The slot 2 and slot 5 keys of TextTable165 are reused for the same slots of
        ' TextTable349.
        TextTable165(1) = StringTable2.GetString(643666260)
        TextTable165(2) = StringTable2.GetString(643567025)
        TextTable165(3) = StringTable2.GetString(643567011)
        TextTable165(4) = StringTable2.GetString(643566680)
        TextTable165(5) = StringTable2.GetString(643666402)
        ' From TextTable166 through TextTable176, no table repeats a key among its own five slots.
        ' TextTable168 and TextTable171 do share keys with other tables, so for those two the
        ' independence of each language holds only inside the table.
        TextTable166(1) = StringTable2.GetString(643515165)
        TextTable166(2) = StringTable2.GetString(643566658)
        TextTable166(3) = StringTable2.GetString(643566629)
        TextTable166(4) = StringTable2.GetString(643566816)
        TextTable166(5) = StringTable2.GetString(643380647)
        TextTable167(1) = StringTable2.GetString(643566788)
        TextTable167(2) = StringTable2.GetString(643566766)
        TextTable167(3) = StringTable2.GetString(643566742)
        TextTable167(4) = StringTable2.GetString(643462283)
        TextTable167(5) = StringTable2.GetString(643567477)
        ' Slots 2 and 3 of TextTable168 use the same keys as slots 2 and 3 of TextTable024. Slots
        ' 1, 4 and 5 have their own keys.
        TextTable168(1) = StringTable2.GetString(643567442)
        TextTable168(2) = StringTable2.GetString(643587937)
        TextTable168(3) = StringTable2.GetString(643587906)
        TextTable168(4) = StringTable2.GetString(643567419)
        TextTable168(5) = StringTable2.GetString(643567381)
        TextTable169(1) = StringTable2.GetString(643567608)
        TextTable169(2) = StringTable2.GetString(643567591)
        TextTable169(3) = StringTable2.GetString(643567569)
        TextTable169(4) = StringTable2.GetString(643567532)
        TextTable169(5) = StringTable2.GetString(643567509)
        TextTable170(1) = StringTable2.GetString(643567492)
        TextTable170(2) = StringTable2.GetString(643567210)
        TextTable170(3) = StringTable2.GetString(643567183)
        TextTable170(4) = StringTable2.GetString(643567159)
        TextTable170(5) = StringTable2.GetString(643567128)
        ' The keys for slots 2, 4 and 5 of TextTable171 also fill the same slots of TextTable212.
        TextTable171(1) = StringTable2.GetString(643567104)
        TextTable171(2) = StringTable2.GetString(643567348)
        TextTable171(3) = StringTable2.GetString(643567337)
        TextTable171(4) = StringTable2.GetString(643655875)
        TextTable171(5) = StringTable2.GetString(643655863)
        TextTable172(1) = StringTable2.GetString(643552476)
        TextTable172(2) = StringTable2.GetString(643432940)
        TextTable172(3) = StringTable2.GetString(643434250)
        TextTable172(4) = StringTable2.GetString(643447962)
        TextTable172(5) = StringTable2.GetString(643445488)
        TextTable173(1) = StringTable2.GetString(643567320)
        TextTable173(2) = StringTable2.GetString(643567300)
        TextTable173(3) = StringTable2.GetString(643567287)
        TextTable173(4) = StringTable2.GetString(643567266)
        TextTable173(5) = StringTable2.GetString(643567241)
        TextTable174(1) = StringTable2.GetString(643549777)
        TextTable174(2) = StringTable2.GetString(643433252)
        TextTable174(3) = StringTable2.GetString(643446865)
        TextTable174(4) = StringTable2.GetString(643448448)
        TextTable174(5) = StringTable2.GetString(643446569)
        TextTable175(1) = StringTable2.GetString(643670552)
        TextTable175(2) = StringTable2.GetString(643670529)
        TextTable175(3) = StringTable2.GetString(643563876)
        TextTable175(4) = StringTable2.GetString(643670728)
        TextTable175(5) = StringTable2.GetString(643670698)
        TextTable176(1) = StringTable2.GetString(643670673)
        TextTable176(2) = StringTable2.GetString(643671421)
        TextTable176(3) = StringTable2.GetString(643563845)
        TextTable176(4) = StringTable2.GetString(643671366)
        TextTable176(5) = StringTable2.GetString(643671338)
        ' TextTable177 uses one key for slots 2, 3 and 5. Slots 1 and 4 differ.
        TextTable177(1) = StringTable2.GetString(643563800)
        TextTable177(2) = StringTable2.GetString(643563791)
        TextTable177(3) = StringTable2.GetString(643563791)
        TextTable177(4) = StringTable2.GetString(643563779)
        TextTable177(5) = StringTable2.GetString(643563791)
        ' Slots 2 and 3 of TextTable178 use the same keys as slots 2 and 3 of TextTable020.
        TextTable178(1) = StringTable2.GetString(643564022)
        TextTable178(2) = StringTable2.GetString(643586628)
        TextTable178(3) = StringTable2.GetString(643586603)
        TextTable178(4) = StringTable2.GetString(643563997)
        TextTable178(5) = StringTable2.GetString(643563969)
        ' TextTable179 through TextTable201 use five distinct keys each. Two languages of one of
        ' these tables can show the same wording only if StringTable2 returns equal text for
        ' different keys.
        TextTable179(1) = StringTable2.GetString(643563948)
        TextTable179(2) = StringTable2.GetString(643563917)
        TextTable179(3) = StringTable2.GetString(643563628)
        TextTable179(4) = StringTable2.GetString(643563604)
        TextTable179(5) = StringTable2.GetString(643563578)
        TextTable180(1) = StringTable2.GetString(643563547)
        TextTable180(2) = StringTable2.GetString(643563528)
        TextTable180(3) = StringTable2.GetString(643563769)
        TextTable180(4) = StringTable2.GetString(643563754)
        TextTable180(5) = StringTable2.GetString(643563742)
        TextTable181(1) = StringTable2.GetString(643563720)
        TextTable181(2) = StringTable2.GetString(643563696)
        TextTable181(3) = StringTable2.GetString(643563673)
        TextTable181(4) = StringTable2.GetString(643564392)
        TextTable181(5) = StringTable2.GetString(643564357)
        TextTable182(1) = StringTable2.GetString(643564296)
        TextTable182(2) = StringTable2.GetString(643564528)
        TextTable182(3) = StringTable2.GetString(643564506)
        TextTable182(4) = StringTable2.GetString(643564433)
        TextTable182(5) = StringTable2.GetString(643564147)
        TextTable183(1) = StringTable2.GetString(643710622)
        TextTable183(2) = StringTable2.GetString(643710605)
        TextTable183(3) = StringTable2.GetString(643710593)
        TextTable183(4) = StringTable2.GetString(643707252)
        TextTable183(5) = StringTable2.GetString(643707240)
        TextTable184(1) = StringTable2.GetString(643564094)
        TextTable184(2) = StringTable2.GetString(643564059)
        TextTable184(3) = StringTable2.GetString(643564271)
        TextTable184(4) = StringTable2.GetString(643564182)
        TextTable184(5) = StringTable2.GetString(643564892)
        TextTable185(1) = StringTable2.GetString(643564821)
        TextTable185(2) = StringTable2.GetString(643565046)
        TextTable185(3) = StringTable2.GetString(643565005)
        TextTable185(4) = StringTable2.GetString(643564928)
        TextTable185(5) = StringTable2.GetString(643564639)
        TextTable186(1) = StringTable2.GetString(643564568)
        TextTable186(2) = StringTable2.GetString(643564553)
        TextTable186(3) = StringTable2.GetString(643564793)
        TextTable186(4) = StringTable2.GetString(643564782)
        TextTable186(5) = StringTable2.GetString(643564766)
        TextTable187(1) = StringTable2.GetString(643564737)
        TextTable187(2) = StringTable2.GetString(643564696)
        TextTable187(3) = StringTable2.GetString(643565424)
        TextTable187(4) = StringTable2.GetString(643565345)
        TextTable187(5) = StringTable2.GetString(643565553)
        TextTable188(1) = StringTable2.GetString(643565515)
        TextTable188(2) = StringTable2.GetString(643565474)
        TextTable188(3) = StringTable2.GetString(643565171)
        TextTable188(4) = StringTable2.GetString(643565094)
        TextTable188(5) = StringTable2.GetString(643565293)
        TextTable189(1) = StringTable2.GetString(643436518)
        TextTable189(2) = StringTable2.GetString(643432659)
        TextTable189(3) = StringTable2.GetString(643565208)
        TextTable189(4) = StringTable2.GetString(643565198)
        TextTable189(5) = StringTable2.GetString(643578224)
        TextTable190(1) = StringTable2.GetString(643578215)
        TextTable190(2) = StringTable2.GetString(643578196)
        TextTable190(3) = StringTable2.GetString(643578181)
        TextTable190(4) = StringTable2.GetString(643578171)
        TextTable190(5) = StringTable2.GetString(643578153)
        TextTable191(1) = StringTable2.GetString(643519428)
        TextTable191(2) = StringTable2.GetString(643578140)
        TextTable191(3) = StringTable2.GetString(643578114)
        TextTable191(4) = StringTable2.GetString(643578337)
        TextTable191(5) = StringTable2.GetString(643349395)
        ' Slots 3 and 5 of TextTable192 use the same keys as slots 3 and 5 of TextTable015. The
        ' slot 5 key is also shared with TextTable040.
        TextTable192(1) = StringTable2.GetString(643578313)
        TextTable192(2) = StringTable2.GetString(643578301)
        TextTable192(3) = StringTable2.GetString(643586131)
        TextTable192(4) = StringTable2.GetString(643578288)
        TextTable192(5) = StringTable2.GetString(643586116)
        TextTable193(1) = StringTable2.GetString(643578276)
        TextTable193(2) = StringTable2.GetString(643578260)
        TextTable193(3) = StringTable2.GetString(643578245)
        TextTable193(4) = StringTable2.GetString(643577974)
        TextTable193(5) = StringTable2.GetString(643577957)
        TextTable194(1) = StringTable2.GetString(643550143)
        TextTable194(2) = StringTable2.GetString(643433289)
        TextTable194(3) = StringTable2.GetString(643577942)
        TextTable194(4) = StringTable2.GetString(643448495)
        TextTable194(5) = StringTable2.GetString(643446608)
        TextTable195(1) = StringTable2.GetString(643577923)
        TextTable195(2) = StringTable2.GetString(643577903)
        TextTable195(3) = StringTable2.GetString(643577878)
        TextTable195(4) = StringTable2.GetString(643578106)
        TextTable195(5) = StringTable2.GetString(643578073)
        TextTable196(1) = StringTable2.GetString(643578048)
        TextTable196(2) = StringTable2.GetString(643578030)
        TextTable196(3) = StringTable2.GetString(643578011)
        TextTable196(4) = StringTable2.GetString(643578742)
        TextTable196(5) = StringTable2.GetString(643578723)
        TextTable197(1) = StringTable2.GetString(643578690)
        TextTable197(2) = StringTable2.GetString(643578673)
        TextTable197(3) = StringTable2.GetString(643578660)
        TextTable197(4) = StringTable2.GetString(643578649)
        TextTable197(5) = StringTable2.GetString(643578636)
        TextTable198(1) = StringTable2.GetString(643578625)
        TextTable198(2) = StringTable2.GetString(643578859)
        TextTable198(3) = StringTable2.GetString(643578832)
        TextTable198(4) = StringTable2.GetString(643578769)
        TextTable198(5) = StringTable2.GetString(643578476)
        TextTable199(1) = StringTable2.GetString(643578440)
        TextTable199(2) = StringTable2.GetString(643578426)
        TextTable199(3) = StringTable2.GetString(643578401)
        TextTable199(4) = StringTable2.GetString(643578620)
        TextTable199(5) = StringTable2.GetString(643578603)
        TextTable200(1) = StringTable2.GetString(643578570)
        TextTable200(2) = StringTable2.GetString(643578541)
        TextTable200(3) = StringTable2.GetString(643578520)
        TextTable200(4) = StringTable2.GetString(643579263)
        TextTable200(5) = StringTable2.GetString(643579221)
        TextTable201(1) = StringTable2.GetString(643579202)
        TextTable201(2) = StringTable2.GetString(643579175)
        TextTable201(3) = StringTable2.GetString(643579144)
        TextTable201(4) = StringTable2.GetString(643579329)
        TextTable201(5) = StringTable2.GetString(643579292)
        ' All five keys of TextTable202 match TextTable219 slot for slot, so both tables hold the
        ' same texts.
        TextTable202(1) = StringTable2.GetString(643578981)
        TextTable202(2) = StringTable2.GetString(643578944)
        TextTable202(3) = StringTable2.GetString(643578919)
        TextTable202(4) = StringTable2.GetString(643579124)
        TextTable202(5) = StringTable2.GetString(643579089)
        ' Slots 1 and 5 of TextTable203 share one key.
        TextTable203(1) = StringTable2.GetString(643579049)
        TextTable203(2) = StringTable2.GetString(643579036)
        TextTable203(3) = StringTable2.GetString(643579027)
        TextTable203(4) = StringTable2.GetString(643579014)
        TextTable203(5) = StringTable2.GetString(643579049)
        ' TextTable204 and TextTable206 to TextTable211 each use five distinct keys, so each
        ' language of these tables is set by one line whose key no other slot of the same table
        ' uses.
        TextTable204(1) = StringTable2.GetString(643579770)
        TextTable204(2) = StringTable2.GetString(643579744)
        TextTable204(3) = StringTable2.GetString(643579727)
        TextTable204(4) = StringTable2.GetString(643579700)
        TextTable204(5) = StringTable2.GetString(643579690)
        ' All five keys of TextTable205 match TextTable098, including the shared key in slots 1
        ' and 5. The two arrays are filled separately, so one table can be reworded without
        ' touching the other.
        TextTable205(1) = StringTable2.GetString(643522213)
        ' If this call throws, TextTable098 is already complete while TextTable205 has only slot
        ' 1. The two tables then match in language 1 and nowhere else until a later run completes
        ' this block.
        TextTable205(2) = StringTable2.GetString(643384878)
        TextTable205(3) = StringTable2.GetString(643593171)
        TextTable205(4) = StringTable2.GetString(643398211)
        TextTable205(5) = StringTable2.GetString(643522213)
        TextTable206(1) = StringTable2.GetString(643579672)
        TextTable206(2) = StringTable2.GetString(643579902)
        TextTable206(3) = StringTable2.GetString(643579865)
        TextTable206(4) = StringTable2.GetString(643579790)
        TextTable206(5) = StringTable2.GetString(643579497)
        ' The slot 2 key of TextTable207 is the slot 2 key of TextTable124.
        TextTable207(1) = StringTable2.GetString(643579434)
        TextTable207(2) = StringTable2.GetString(643588105)
        TextTable207(3) = StringTable2.GetString(643579419)
        TextTable207(4) = StringTable2.GetString(643579403)
        TextTable207(5) = StringTable2.GetString(643579644)
        TextTable208(1) = StringTable2.GetString(643579623)
        TextTable208(2) = StringTable2.GetString(643579597)
        TextTable208(3) = StringTable2.GetString(643579569)
        TextTable208(4) = StringTable2.GetString(643576190)
        TextTable208(5) = StringTable2.GetString(643576155)
        TextTable209(1) = StringTable2.GetString(643561971)
        TextTable209(2) = StringTable2.GetString(643405117)
        TextTable209(3) = StringTable2.GetString(643576125)
        TextTable209(4) = StringTable2.GetString(643402355)
        TextTable209(5) = StringTable2.GetString(643403584)
        TextTable210(1) = StringTable2.GetString(643576084)
        TextTable210(2) = StringTable2.GetString(643576292)
        TextTable210(3) = StringTable2.GetString(643576236)
        TextTable210(4) = StringTable2.GetString(643575861)
        TextTable210(5) = StringTable2.GetString(643576043)
        TextTable211(1) = StringTable2.GetString(643576688)
        TextTable211(2) = StringTable2.GetString(643576652)
        TextTable211(3) = StringTable2.GetString(643576624)
        TextTable211(4) = StringTable2.GetString(643576803)
        TextTable211(5) = StringTable2.GetString(643576751)
        ' Slots 2, 4 and 5 of TextTable212 use the same keys as TextTable171. Slots 1 and 3 have
        ' keys of their own.
        TextTable212(1) = StringTable2.GetString(643655900)
        TextTable212(2) = StringTable2.GetString(643567348)
        TextTable212(3) = StringTable2.GetString(643576420)
        TextTable212(4) = StringTable2.GetString(643655875)
        TextTable212(5) = StringTable2.GetString(643655863)
        ' All five slots of TextTable213 use the same key, so every language shows the same text.
        ' A language-specific wording needs a separate key on that slot's line.
        TextTable213(1) = StringTable2.GetString(643576409)
        TextTable213(2) = StringTable2.GetString(643576409)
        ' This line makes its own call with the shared key. If it throws, languages 1 and 2 of
        ' TextTable213 hold the text and languages 3 to 5 do not. The table shows one text in
        ' every language only after all five lines have run.
        TextTable213(3) = StringTable2.GetString(643576409)
        TextTable213(4) = StringTable2.GetString(643576409)
        TextTable213(5) = StringTable2.GetString(643576409)
        ' TextTable214 to TextTable218 and TextTable220 to TextTable223 each use five distinct
        ' keys, unlike TextTable213 above, whose five lines all carry one key.
        TextTable214(1) = StringTable2.GetString(643576403)
        TextTable214(2) = StringTable2.GetString(643576381)
        TextTable214(3) = StringTable2.GetString(643576364)
        TextTable214(4) = StringTable2.GetString(643576345)
        TextTable214(5) = StringTable2.GetString(643576326)
        TextTable215(1) = StringTable2.GetString(643552070)
        TextTable215(2) = StringTable2.GetString(643436092)
        TextTable215(3) = StringTable2.GetString(643433786)
        TextTable215(4) = StringTable2.GetString(643447461)
        TextTable215(5) = StringTable2.GetString(643444895)
        TextTable216(1) = StringTable2.GetString(643554443)
        TextTable216(2) = StringTable2.GetString(643432705)
        TextTable216(3) = StringTable2.GetString(643434268)
        TextTable216(4) = StringTable2.GetString(643715779)
        TextTable216(5) = StringTable2.GetString(643445253)
        TextTable217(1) = StringTable2.GetString(643576563)
        TextTable217(2) = StringTable2.GetString(643576508)
        TextTable217(3) = StringTable2.GetString(643576471)
        TextTable217(4) = StringTable2.GetString(643577211)
        TextTable217(5) = StringTable2.GetString(643577151)
        TextTable218(1) = StringTable2.GetString(643577324)
        TextTable218(2) = StringTable2.GetString(643577307)
        TextTable218(3) = StringTable2.GetString(643577280)
        TextTable218(4) = StringTable2.GetString(643577249)
        TextTable218(5) = StringTable2.GetString(643577223)
        ' TextTable219 is filled with exactly the keys used for TextTable202, in the same slots.
        TextTable219(1) = StringTable2.GetString(643578981)
        TextTable219(2) = StringTable2.GetString(643578944)
        TextTable219(3) = StringTable2.GetString(643578919)
        TextTable219(4) = StringTable2.GetString(643579124)
        TextTable219(5) = StringTable2.GetString(643579089)
        TextTable220(1) = StringTable2.GetString(643576930)
        TextTable220(2) = StringTable2.GetString(643576908)
        TextTable220(3) = StringTable2.GetString(643576889)
        TextTable220(4) = StringTable2.GetString(643576864)
        TextTable220(5) = StringTable2.GetString(643576851)
        TextTable221(1) = StringTable2.GetString(643577084)
        TextTable221(2) = StringTable2.GetString(643577066)
        TextTable221(3) = StringTable2.GetString(643577039)
        TextTable221(4) = StringTable2.GetString(643577013)
        TextTable221(5) = StringTable2.GetString(643576984)
        TextTable222(1) = StringTable2.GetString(643577713)
        TextTable222(2) = StringTable2.GetString(643577681)
        TextTable222(3) = StringTable2.GetString(643577657)
        TextTable222(4) = StringTable2.GetString(643577624)
        TextTable222(5) = StringTable2.GetString(643577845)
        TextTable223(1) = StringTable2.GetString(643577790)
        TextTable223(2) = StringTable2.GetString(643577771)
        TextTable223(3) = StringTable2.GetString(643577749)
        TextTable223(4) = StringTable2.GetString(643577465)
        TextTable223(5) = StringTable2.GetString(643577450)
        ' TextTable224 uses three keys. Slots 1 and 5 share one, slots 2 and 4 share another, and
        ' slot 3 has its own.
        TextTable224(1) = StringTable2.GetString(643711465)
        TextTable224(2) = StringTable2.GetString(643711453)
        TextTable224(3) = StringTable2.GetString(643474546)
        TextTable224(4) = StringTable2.GetString(643711453)
        TextTable224(5) = StringTable2.GetString(643711465)
        ' TextTable225 to TextTable227 each use five distinct keys, so each of their languages can
        ' be reworded on its own line.
        TextTable225(1) = StringTable2.GetString(643577430)
        TextTable225(2) = StringTable2.GetString(643577388)
        TextTable225(3) = StringTable2.GetString(643577352)
        TextTable225(4) = StringTable2.GetString(643577557)
        TextTable225(5) = StringTable2.GetString(643577513)
        TextTable226(1) = StringTable2.GetString(643574114)
        TextTable226(2) = StringTable2.GetString(643574099)
        TextTable226(3) = StringTable2.GetString(643574078)
        TextTable226(4) = StringTable2.GetString(643574033)
        TextTable226(5) = StringTable2.GetString(643574268)
        TextTable227(1) = StringTable2.GetString(643574229)
        TextTable227(2) = StringTable2.GetString(643574191)
        TextTable227(3) = StringTable2.GetString(643573880)
        TextTable227(4) = StringTable2.GetString(643573787)
        TextTable227(5) = StringTable2.GetString(643573993)
        ' Slots 3 and 5 of TextTable228 share one key.
        TextTable228(1) = StringTable2.GetString(643573916)
        TextTable228(2) = StringTable2.GetString(643573906)
        TextTable228(3) = StringTable2.GetString(643573889)
        TextTable228(4) = StringTable2.GetString(643574647)
        TextTable228(5) = StringTable2.GetString(643573889)
        ' Every table from TextTable229 through TextTable250 has five distinct keys. TextTable237
        ' shares its slot 5 key with other tables, so its language 5 is tied to those tables even
        ' though its own slots are independent of each other.
        TextTable229(1) = StringTable2.GetString(643574629)
        TextTable229(2) = StringTable2.GetString(643574599)
        TextTable229(3) = StringTable2.GetString(643574556)
        TextTable229(4) = StringTable2.GetString(643574755)
        TextTable229(5) = StringTable2.GetString(643574701)
        TextTable230(1) = StringTable2.GetString(643574366)
        TextTable230(2) = StringTable2.GetString(643574339)
        TextTable230(3) = StringTable2.GetString(643574310)
        TextTable230(4) = StringTable2.GetString(643574525)
        TextTable230(5) = StringTable2.GetString(643574497)
        TextTable231(1) = StringTable2.GetString(643574428)
        TextTable231(2) = StringTable2.GetString(643574409)
        TextTable231(3) = StringTable2.GetString(643575163)
        TextTable231(4) = StringTable2.GetString(643575137)
        TextTable231(5) = StringTable2.GetString(643575113)
        TextTable232(1) = StringTable2.GetString(643575082)
        TextTable232(2) = StringTable2.GetString(643575060)
        TextTable232(3) = StringTable2.GetString(643575046)
        TextTable232(4) = StringTable2.GetString(643575277)
        TextTable232(5) = StringTable2.GetString(643575252)
        TextTable233(1) = StringTable2.GetString(643517788)
        TextTable233(2) = StringTable2.GetString(643678515)
        TextTable233(3) = StringTable2.GetString(643575232)
        TextTable233(4) = StringTable2.GetString(643620763)
        TextTable233(5) = StringTable2.GetString(643348335)
        TextTable234(1) = StringTable2.GetString(643575222)
        TextTable234(2) = StringTable2.GetString(643575185)
        TextTable234(3) = StringTable2.GetString(643574906)
        TextTable234(4) = StringTable2.GetString(643574833)
        TextTable234(5) = StringTable2.GetString(643574788)
        TextTable235(1) = StringTable2.GetString(643574999)
        TextTable235(2) = StringTable2.GetString(643574966)
        TextTable235(3) = StringTable2.GetString(643574928)
        TextTable235(4) = StringTable2.GetString(643575629)
        TextTable235(5) = StringTable2.GetString(643425175)
        TextTable236(1) = StringTable2.GetString(643575584)
        TextTable236(2) = StringTable2.GetString(643575574)
        TextTable236(3) = StringTable2.GetString(643575552)
        TextTable236(4) = StringTable2.GetString(643575799)
        TextTable236(5) = StringTable2.GetString(643575776)
        ' The slot 5 key of TextTable237 is the one also used for slot 5 of TextTable145 and
        ' TextTable146.
        TextTable237(1) = StringTable2.GetString(643542914)
        TextTable237(2) = StringTable2.GetString(643420568)
        TextTable237(3) = StringTable2.GetString(643746374)
        TextTable237(4) = StringTable2.GetString(643418220)
        TextTable237(5) = StringTable2.GetString(643419461)
        TextTable238(1) = StringTable2.GetString(643575767)
        TextTable238(2) = StringTable2.GetString(643575744)
        TextTable238(3) = StringTable2.GetString(643575724)
        TextTable238(4) = StringTable2.GetString(643575705)
        TextTable238(5) = StringTable2.GetString(643575684)
        TextTable239(1) = StringTable2.GetString(643575413)
        TextTable239(2) = StringTable2.GetString(643575387)
        TextTable239(3) = StringTable2.GetString(643575361)
        TextTable239(4) = StringTable2.GetString(643575308)
        TextTable239(5) = StringTable2.GetString(643575536)
        TextTable240(1) = StringTable2.GetString(643575511)
        TextTable240(2) = StringTable2.GetString(643575477)
        TextTable240(3) = StringTable2.GetString(643575463)
        TextTable240(4) = StringTable2.GetString(643572078)
        TextTable240(5) = StringTable2.GetString(643572050)
        TextTable241(1) = StringTable2.GetString(643571995)
        TextTable241(2) = StringTable2.GetString(643571968)
        TextTable241(3) = StringTable2.GetString(643572206)
        TextTable241(4) = StringTable2.GetString(643572165)
        TextTable241(5) = StringTable2.GetString(643572138)
        TextTable242(1) = StringTable2.GetString(643572117)
        TextTable242(2) = StringTable2.GetString(643571839)
        TextTable242(3) = StringTable2.GetString(643571807)
        TextTable242(4) = StringTable2.GetString(643571960)
        TextTable242(5) = StringTable2.GetString(643571926)
        TextTable243(1) = StringTable2.GetString(643571867)
        TextTable243(2) = StringTable2.GetString(643572598)
        TextTable243(3) = StringTable2.GetString(643572555)
        TextTable243(4) = StringTable2.GetString(643572686)
        TextTable243(5) = StringTable2.GetString(643572639)
        TextTable244(1) = StringTable2.GetString(643572306)
        TextTable244(2) = StringTable2.GetString(643572276)
        TextTable244(3) = StringTable2.GetString(643572257)
        TextTable244(4) = StringTable2.GetString(643572474)
        TextTable244(5) = StringTable2.GetString(643572432)
        TextTable245(1) = StringTable2.GetString(643572407)
        TextTable245(2) = StringTable2.GetString(643572385)
        TextTable245(3) = StringTable2.GetString(643572370)
        TextTable245(4) = StringTable2.GetString(643573115)
        TextTable245(5) = StringTable2.GetString(643573089)
        TextTable246(1) = StringTable2.GetString(643573052)
        TextTable246(2) = StringTable2.GetString(643573039)
        TextTable246(3) = StringTable2.GetString(643573021)
        TextTable246(4) = StringTable2.GetString(643573007)
        TextTable246(5) = StringTable2.GetString(643572995)
        TextTable247(1) = StringTable2.GetString(643573216)
        TextTable247(2) = StringTable2.GetString(643573204)
        TextTable247(3) = StringTable2.GetString(643573193)
        TextTable247(4) = StringTable2.GetString(643573181)
        TextTable247(5) = StringTable2.GetString(643573169)
        TextTable248(1) = StringTable2.GetString(643623056)
        TextTable248(2) = StringTable2.GetString(643573156)
        TextTable248(3) = StringTable2.GetString(643573141)
        TextTable248(4) = StringTable2.GetString(643623041)
        TextTable248(5) = StringTable2.GetString(643623775)
        TextTable249(1) = StringTable2.GetString(643573127)
        TextTable249(2) = StringTable2.GetString(643572831)
        TextTable249(3) = StringTable2.GetString(643572791)
        TextTable249(4) = StringTable2.GetString(643572990)
        TextTable249(5) = StringTable2.GetString(643572946)
        TextTable250(1) = StringTable2.GetString(643572871)
        TextTable250(2) = StringTable2.GetString(643573604)
        TextTable250(3) = StringTable2.GetString(643573582)
        TextTable250(4) = StringTable2.GetString(643573525)
        TextTable250(5) = StringTable2.GetString(643573750)
        ' Slots 1 and 4 of TextTable251 share one key.
        TextTable251(1) = StringTable2.GetString(643573699)
        TextTable251(2) = StringTable2.GetString(643573681)
        TextTable251(3) = StringTable2.GetString(643573671)
        TextTable251(4) = StringTable2.GetString(643573699)
        TextTable251(5) = StringTable2.GetString(643573655)
        ' TextTable252 uses three keys. Slots 1 and 4 share one, slots 2 and 3 share another, and
        ' slot 5 has its own.
        TextTable252(1) = StringTable2.GetString(643573639)
        TextTable252(2) = StringTable2.GetString(643573365)
        TextTable252(3) = StringTable2.GetString(643573365)
        TextTable252(4) = StringTable2.GetString(643573639)
        TextTable252(5) = StringTable2.GetString(643573355)
        ' TextTable253 has five distinct keys, while TextTable252 before it and TextTable254 after
        ' it repeat keys across slots. Here every language can be reworded on its own line without
        ' affecting the other languages of this table.
        TextTable253(1) = StringTable2.GetString(643573339)
        TextTable253(2) = StringTable2.GetString(643573326)
        TextTable253(3) = StringTable2.GetString(643573309)
        TextTable253(4) = StringTable2.GetString(643573288)
        TextTable253(5) = StringTable2.GetString(643573275)
        ' Slots 2, 4 and 5 of TextTable254 share one key. Only slots 1 and 3 differ.
        TextTable254(1) = StringTable2.GetString(643573260)
        TextTable254(2) = StringTable2.GetString(643573250)
        TextTable254(3) = StringTable2.GetString(643573488)
        TextTable254(4) = StringTable2.GetString(643573250)
        TextTable254(5) = StringTable2.GetString(643573250)
        ' Slots 2, 4 and 5 of TextTable255 share one key, the same pattern as TextTable254 but
        ' with different keys.
        TextTable255(1) = StringTable2.GetString(643573473)
        TextTable255(2) = StringTable2.GetString(643573463)
        TextTable255(3) = StringTable2.GetString(643573445)
        TextTable255(4) = StringTable2.GetString(643573463)
        TextTable255(5) = StringTable2.GetString(643573463)
        ' TextTable256 through TextTable279 each have five distinct keys. TextTable262 and
        ' TextTable278 in this stretch reuse a key from a much earlier table, so editing the entry
        ' behind that key changes the earlier table as well.
        TextTable256(1) = StringTable2.GetString(643573428)
        TextTable256(2) = StringTable2.GetString(643573419)
        TextTable256(3) = StringTable2.GetString(643573404)
        TextTable256(4) = StringTable2.GetString(643573399)
        TextTable256(5) = StringTable2.GetString(643416842)
        TextTable257(1) = StringTable2.GetString(643573377)
        TextTable257(2) = StringTable2.GetString(643029346)
        TextTable257(3) = StringTable2.GetString(643029311)
        TextTable257(4) = StringTable2.GetString(643029274)
        TextTable257(5) = StringTable2.GetString(643029491)
        TextTable258(1) = StringTable2.GetString(643029426)
        TextTable258(2) = StringTable2.GetString(643029405)
        TextTable258(3) = StringTable2.GetString(643029394)
        TextTable258(4) = StringTable2.GetString(643029117)
        TextTable258(5) = StringTable2.GetString(643029106)
        TextTable259(1) = StringTable2.GetString(643029077)
        TextTable259(2) = StringTable2.GetString(643029060)
        TextTable259(3) = StringTable2.GetString(643029045)
        TextTable259(4) = StringTable2.GetString(643029031)
        TextTable259(5) = StringTable2.GetString(643029012)
        TextTable260(1) = StringTable2.GetString(643029237)
        TextTable260(2) = StringTable2.GetString(643029212)
        TextTable260(3) = StringTable2.GetString(643029194)
        TextTable260(4) = StringTable2.GetString(643029877)
        TextTable260(5) = StringTable2.GetString(643029859)
        TextTable261(1) = StringTable2.GetString(643029822)
        TextTable261(2) = StringTable2.GetString(643029768)
        TextTable261(3) = StringTable2.GetString(643029986)
        TextTable261(4) = StringTable2.GetString(643029593)
        TextTable261(5) = StringTable2.GetString(643029545)
        ' The slot 2 key of TextTable262 is also the slot 2 key of TextTable017.
        TextTable262(1) = StringTable2.GetString(643623512)
        TextTable262(2) = StringTable2.GetString(643586298)
        TextTable262(3) = StringTable2.GetString(643029726)
        TextTable262(4) = StringTable2.GetString(643029635)
        TextTable262(5) = StringTable2.GetString(643623635)
        TextTable263(1) = StringTable2.GetString(643030358)
        TextTable263(2) = StringTable2.GetString(643030339)
        TextTable263(3) = StringTable2.GetString(643030319)
        TextTable263(4) = StringTable2.GetString(643030296)
        TextTable263(5) = StringTable2.GetString(643030275)
        TextTable264(1) = StringTable2.GetString(643030508)
        TextTable264(2) = StringTable2.GetString(643030479)
        TextTable264(3) = StringTable2.GetString(643030447)
        TextTable264(4) = StringTable2.GetString(643030142)
        TextTable264(5) = StringTable2.GetString(643030106)
        TextTable265(1) = StringTable2.GetString(643030051)
        TextTable265(2) = StringTable2.GetString(643030271)
        TextTable265(3) = StringTable2.GetString(643030229)
        TextTable265(4) = StringTable2.GetString(643030904)
        TextTable265(5) = StringTable2.GetString(643030857)
        TextTable266(1) = StringTable2.GetString(643526352)
        TextTable266(2) = StringTable2.GetString(643030815)
        TextTable266(3) = StringTable2.GetString(643031038)
        TextTable266(4) = StringTable2.GetString(643031007)
        TextTable266(5) = StringTable2.GetString(643030977)
        TextTable267(1) = StringTable2.GetString(643030959)
        TextTable267(2) = StringTable2.GetString(643030926)
        TextTable267(3) = StringTable2.GetString(643030629)
        TextTable267(4) = StringTable2.GetString(643030572)
        TextTable267(5) = StringTable2.GetString(643030529)
        TextTable268(1) = StringTable2.GetString(643030702)
        TextTable268(2) = StringTable2.GetString(643030668)
        TextTable268(3) = StringTable2.GetString(643027317)
        TextTable268(4) = StringTable2.GetString(643027290)
        TextTable268(5) = StringTable2.GetString(643027248)
        TextTable269(1) = StringTable2.GetString(643027447)
        TextTable269(2) = StringTable2.GetString(643027421)
        TextTable269(3) = StringTable2.GetString(643027402)
        TextTable269(4) = StringTable2.GetString(643027378)
        TextTable269(5) = StringTable2.GetString(643027347)
        TextTable270(1) = StringTable2.GetString(643027048)
        TextTable270(2) = StringTable2.GetString(643026992)
        TextTable270(3) = StringTable2.GetString(643026944)
        TextTable270(4) = StringTable2.GetString(643027135)
        TextTable270(5) = StringTable2.GetString(643027837)
        TextTable271(1) = StringTable2.GetString(643027966)
        TextTable271(2) = StringTable2.GetString(643027947)
        TextTable271(3) = StringTable2.GetString(643027928)
        TextTable271(4) = StringTable2.GetString(643027913)
        TextTable271(5) = StringTable2.GetString(643027900)
        TextTable272(1) = StringTable2.GetString(643027873)
        TextTable272(2) = StringTable2.GetString(643027520)
        TextTable272(3) = StringTable2.GetString(643027655)
        TextTable272(4) = StringTable2.GetString(643028307)
        TextTable272(5) = StringTable2.GetString(643028453)
        TextTable273(1) = StringTable2.GetString(643027988)
        TextTable273(2) = StringTable2.GetString(643028218)
        TextTable273(3) = StringTable2.GetString(643028170)
        TextTable273(4) = StringTable2.GetString(643028133)
        TextTable273(5) = StringTable2.GetString(643028106)
        TextTable274(1) = StringTable2.GetString(643028791)
        TextTable274(2) = StringTable2.GetString(643028980)
        TextTable274(3) = StringTable2.GetString(643028925)
        TextTable274(4) = StringTable2.GetString(643028516)
        TextTable274(5) = StringTable2.GetString(643028708)
        TextTable275(1) = StringTable2.GetString(643025261)
        TextTable275(2) = StringTable2.GetString(643025239)
        TextTable275(3) = StringTable2.GetString(643025209)
        TextTable275(4) = StringTable2.GetString(643025166)
        TextTable275(5) = StringTable2.GetString(643025388)
        TextTable276(1) = StringTable2.GetString(643025364)
        TextTable276(2) = StringTable2.GetString(643025344)
        TextTable276(3) = StringTable2.GetString(643025317)
        TextTable276(4) = StringTable2.GetString(643025303)
        TextTable276(5) = StringTable2.GetString(643025280)
        TextTable277(1) = StringTable2.GetString(643025004)
        TextTable277(2) = StringTable2.GetString(643024965)
        TextTable277(3) = StringTable2.GetString(643024928)
        TextTable277(4) = StringTable2.GetString(643025113)
        TextTable277(5) = StringTable2.GetString(643025073)
        ' The slot 5 key of TextTable278 is also the slot 5 key of TextTable018.
        TextTable278(1) = StringTable2.GetString(643025770)
        TextTable278(2) = StringTable2.GetString(643025735)
        TextTable278(3) = StringTable2.GetString(643025707)
        TextTable278(4) = StringTable2.GetString(643025892)
        TextTable278(5) = StringTable2.GetString(643587057)
        TextTable279(1) = StringTable2.GetString(643025860)
        TextTable279(2) = StringTable2.GetString(643025827)
        TextTable279(3) = StringTable2.GetString(643025794)
        TextTable279(4) = StringTable2.GetString(643025467)
        TextTable279(5) = StringTable2.GetString(643025428)
        ' Slots 2 to 5 of TextTable280 share one key. Only language 1 has separate wording.
        TextTable280(1) = StringTable2.GetString(643025615)
        TextTable280(2) = StringTable2.GetString(643025607)
        TextTable280(3) = StringTable2.GetString(643025607)
        TextTable280(4) = StringTable2.GetString(643025607)
        TextTable280(5) = StringTable2.GetString(643025607)
        ' Slots 1 and 5 of TextTable281 use the same keys as slots 1 and 5 of TextTable357. Slots
        ' 2 to 4 differ between the two tables.
        TextTable281(1) = StringTable2.GetString(643691519)
        TextTable281(2) = StringTable2.GetString(643025599)
        TextTable281(3) = StringTable2.GetString(643025557)
        TextTable281(4) = StringTable2.GetString(643026254)
        TextTable281(5) = StringTable2.GetString(643691105)
        ' TextTable281, this table and TextTable284 to TextTable290 repeat no key inside any one
        ' table. TextTable281 and TextTable287 still share keys with other tables, so a change to
        ' one of those shared entries reaches beyond a single table.
        TextTable282(1) = StringTable2.GetString(643669485)
        TextTable282(2) = StringTable2.GetString(643026207)
        TextTable282(3) = StringTable2.GetString(643026397)
        TextTable282(4) = StringTable2.GetString(643026004)
        TextTable282(5) = StringTable2.GetString(643669224)
        ' Slots 2 and 3 of TextTable283 share one key.
        TextTable283(1) = StringTable2.GetString(643691645)
        TextTable283(2) = StringTable2.GetString(643532695)
        TextTable283(3) = StringTable2.GetString(643532695)
        TextTable283(4) = StringTable2.GetString(643657931)
        TextTable283(5) = StringTable2.GetString(643025938)
        TextTable284(1) = StringTable2.GetString(643691572)
        TextTable284(2) = StringTable2.GetString(643026167)
        TextTable284(3) = StringTable2.GetString(643026149)
        TextTable284(4) = StringTable2.GetString(643691755)
        TextTable284(5) = StringTable2.GetString(643691734)
        TextTable285(1) = StringTable2.GetString(643691711)
        TextTable285(2) = StringTable2.GetString(643026127)
        TextTable285(3) = StringTable2.GetString(643026088)
        TextTable285(4) = StringTable2.GetString(643026815)
        TextTable285(5) = StringTable2.GetString(643692288)
        TextTable286(1) = StringTable2.GetString(643692491)
        TextTable286(2) = StringTable2.GetString(643026752)
        TextTable286(3) = StringTable2.GetString(643026716)
        TextTable286(4) = StringTable2.GetString(643026911)
        TextTable286(5) = StringTable2.GetString(643692105)
        ' Slots 2, 4 and 5 of TextTable287 use the same keys as the same slots of TextTable025.
        ' Slots 1 and 3 differ.
        TextTable287(1) = StringTable2.GetString(643026851)
        TextTable287(2) = StringTable2.GetString(643588060)
        TextTable287(3) = StringTable2.GetString(643026830)
        TextTable287(4) = StringTable2.GetString(643587999)
        TextTable287(5) = StringTable2.GetString(643587971)
        TextTable288(1) = StringTable2.GetString(643026531)
        TextTable288(2) = StringTable2.GetString(643026515)
        TextTable288(3) = StringTable2.GetString(643026492)
        TextTable288(4) = StringTable2.GetString(643026479)
        TextTable288(5) = StringTable2.GetString(643026466)
        TextTable289(1) = StringTable2.GetString(643026443)
        TextTable289(2) = StringTable2.GetString(643026652)
        TextTable289(3) = StringTable2.GetString(643026615)
        TextTable289(4) = StringTable2.GetString(643023172)
        TextTable289(5) = StringTable2.GetString(643023124)
        TextTable290(1) = StringTable2.GetString(643023309)
        TextTable290(2) = StringTable2.GetString(643023289)
        ' This key is reused for slot 3 of TextTable293, so language 3 of both tables shows one
        ' text. Editing the entry behind it changes both tables. Changing the key on this line
        ' affects TextTable290 alone.
        TextTable290(3) = StringTable2.GetString(643023275)
        TextTable290(4) = StringTable2.GetString(643023240)
        TextTable290(5) = StringTable2.GetString(643022966)
        ' Slots 1 and 5 of TextTable291 share one key.
        TextTable291(1) = StringTable2.GetString(643022933)
        TextTable291(2) = StringTable2.GetString(643022917)
        TextTable291(3) = StringTable2.GetString(643022906)
        TextTable291(4) = StringTable2.GetString(643022890)
        TextTable291(5) = StringTable2.GetString(643022933)
        ' TextTable292 to TextTable295 and TextTable297 each use five distinct keys. TextTable296
        ' between them has two slots tied to one key.
        TextTable292(1) = StringTable2.GetString(643530919)
        TextTable292(2) = StringTable2.GetString(643356299)
        TextTable292(3) = StringTable2.GetString(643353094)
        TextTable292(4) = StringTable2.GetString(643350918)
        TextTable292(5) = StringTable2.GetString(643351667)
        ' The slot 3 key of TextTable293 is also the slot 3 key of TextTable290.
        TextTable293(1) = StringTable2.GetString(643022874)
        TextTable293(2) = StringTable2.GetString(643023096)
        TextTable293(3) = StringTable2.GetString(643023275)
        TextTable293(4) = StringTable2.GetString(643023074)
        TextTable293(5) = StringTable2.GetString(643023038)
        TextTable294(1) = StringTable2.GetString(643022991)
        TextTable294(2) = StringTable2.GetString(643023729)
        TextTable294(3) = StringTable2.GetString(643023707)
        TextTable294(4) = StringTable2.GetString(643023679)
        TextTable294(5) = StringTable2.GetString(643023654)
        TextTable295(1) = StringTable2.GetString(643023867)
        TextTable295(2) = StringTable2.GetString(643023837)
        TextTable295(3) = StringTable2.GetString(643023815)
        TextTable295(4) = StringTable2.GetString(643023786)
        TextTable295(5) = StringTable2.GetString(643023757)
        ' Slots 2 and 4 of TextTable296 share one key.
        TextTable296(1) = StringTable2.GetString(643023462)
        TextTable296(2) = StringTable2.GetString(643023441)
        TextTable296(3) = StringTable2.GetString(643023424)
        TextTable296(4) = StringTable2.GetString(643023441)
        TextTable296(5) = StringTable2.GetString(643023410)
        ' The slot 4 key of TextTable297 is also the slot 4 key of TextTable163.
        TextTable297(1) = StringTable2.GetString(643023383)
        TextTable297(2) = StringTable2.GetString(643023370)
        TextTable297(3) = StringTable2.GetString(643023609)
        TextTable297(4) = StringTable2.GetString(643746582)
        TextTable297(5) = StringTable2.GetString(643023602)
        ' From TextTable298 through TextTable320, every table has five distinct keys. TextTable299
        ' shares its slot 3 key with TextTable359, so language 3 of those two tables changes
        ' together.
        TextTable298(1) = StringTable2.GetString(643023591)
        TextTable298(2) = StringTable2.GetString(643023575)
        TextTable298(3) = StringTable2.GetString(643023555)
        TextTable298(4) = StringTable2.GetString(643023508)
        TextTable298(5) = StringTable2.GetString(643024252)
        ' The slot 3 key of TextTable299 is reused for TextTable359 slot 3.
        TextTable299(1) = StringTable2.GetString(643525190)
        TextTable299(2) = StringTable2.GetString(643477150)
        TextTable299(3) = StringTable2.GetString(643024229)
        TextTable299(4) = StringTable2.GetString(643461367)
        TextTable299(5) = StringTable2.GetString(643439474)
        TextTable300(1) = StringTable2.GetString(643525601)
        TextTable300(2) = StringTable2.GetString(643024172)
        TextTable300(3) = StringTable2.GetString(643024141)
        TextTable300(4) = StringTable2.GetString(643024340)
        TextTable300(5) = StringTable2.GetString(643682726)
        TextTable301(1) = StringTable2.GetString(643024310)
        TextTable301(2) = StringTable2.GetString(643024284)
        TextTable301(3) = StringTable2.GetString(643024263)
        TextTable301(4) = StringTable2.GetString(643023968)
        TextTable301(5) = StringTable2.GetString(643023940)
        TextTable302(1) = StringTable2.GetString(643544881)
        TextTable302(2) = StringTable2.GetString(643023905)
        TextTable302(3) = StringTable2.GetString(643023885)
        TextTable302(4) = StringTable2.GetString(643024112)
        TextTable302(5) = StringTable2.GetString(643423388)
        TextTable303(1) = StringTable2.GetString(643024092)
        TextTable303(2) = StringTable2.GetString(643024066)
        TextTable303(3) = StringTable2.GetString(643024040)
        TextTable303(4) = StringTable2.GetString(643024755)
        TextTable303(5) = StringTable2.GetString(643024713)
        TextTable304(1) = StringTable2.GetString(643024668)
        TextTable304(2) = StringTable2.GetString(643024644)
        TextTable304(3) = StringTable2.GetString(643024873)
        TextTable304(4) = StringTable2.GetString(643024852)
        TextTable304(5) = StringTable2.GetString(643024839)
        TextTable305(1) = StringTable2.GetString(643024812)
        TextTable305(2) = StringTable2.GetString(643024796)
        TextTable305(3) = StringTable2.GetString(643024786)
        TextTable305(4) = StringTable2.GetString(643024495)
        TextTable305(5) = StringTable2.GetString(643024470)
        TextTable306(1) = StringTable2.GetString(643024443)
        TextTable306(2) = StringTable2.GetString(643024410)
        TextTable306(3) = StringTable2.GetString(643024630)
        TextTable306(4) = StringTable2.GetString(643024590)
        TextTable306(5) = StringTable2.GetString(643024536)
        TextTable307(1) = StringTable2.GetString(643559980)
        TextTable307(2) = StringTable2.GetString(643037535)
        TextTable307(3) = StringTable2.GetString(643037519)
        TextTable307(4) = StringTable2.GetString(643037501)
        TextTable307(5) = StringTable2.GetString(643435542)
        TextTable308(1) = StringTable2.GetString(643037488)
        TextTable308(2) = StringTable2.GetString(643037474)
        TextTable308(3) = StringTable2.GetString(643037452)
        TextTable308(4) = StringTable2.GetString(643037695)
        TextTable308(5) = StringTable2.GetString(643037679)
        TextTable309(1) = StringTable2.GetString(643037656)
        TextTable309(2) = StringTable2.GetString(643037609)
        TextTable309(3) = StringTable2.GetString(643037301)
        TextTable309(4) = StringTable2.GetString(643037257)
        TextTable309(5) = StringTable2.GetString(643037204)
        TextTable310(1) = StringTable2.GetString(643037407)
        TextTable310(2) = StringTable2.GetString(643037352)
        TextTable310(3) = StringTable2.GetString(643037312)
        TextTable310(4) = StringTable2.GetString(643038007)
        TextTable310(5) = StringTable2.GetString(643037957)
        TextTable311(1) = StringTable2.GetString(643536607)
        TextTable311(2) = StringTable2.GetString(643038144)
        TextTable311(3) = StringTable2.GetString(643038106)
        TextTable311(4) = StringTable2.GetString(643037749)
        TextTable311(5) = StringTable2.GetString(643334455)
        TextTable312(1) = StringTable2.GetString(643037701)
        TextTable312(2) = StringTable2.GetString(643037924)
        TextTable312(3) = StringTable2.GetString(643037897)
        TextTable312(4) = StringTable2.GetString(643037866)
        TextTable312(5) = StringTable2.GetString(643038591)
        TextTable313(1) = StringTable2.GetString(643038530)
        TextTable313(2) = StringTable2.GetString(643038496)
        TextTable313(3) = StringTable2.GetString(643038470)
        TextTable313(4) = StringTable2.GetString(643038703)
        TextTable313(5) = StringTable2.GetString(643038663)
        TextTable314(1) = StringTable2.GetString(643038598)
        TextTable314(2) = StringTable2.GetString(643038308)
        TextTable314(3) = StringTable2.GetString(643038281)
        TextTable314(4) = StringTable2.GetString(643038236)
        TextTable314(5) = StringTable2.GetString(643038456)
        TextTable315(1) = StringTable2.GetString(643038383)
        TextTable315(2) = StringTable2.GetString(643038353)
        TextTable315(3) = StringTable2.GetString(643039098)
        TextTable315(4) = StringTable2.GetString(643039047)
        TextTable315(5) = StringTable2.GetString(643039011)
        TextTable316(1) = StringTable2.GetString(643039196)
        TextTable316(2) = StringTable2.GetString(643039152)
        TextTable316(3) = StringTable2.GetString(643039114)
        TextTable316(4) = StringTable2.GetString(643038820)
        TextTable316(5) = StringTable2.GetString(643038763)
        TextTable317(1) = StringTable2.GetString(643038900)
        TextTable317(2) = StringTable2.GetString(643038868)
        TextTable317(3) = StringTable2.GetString(643035514)
        TextTable317(4) = StringTable2.GetString(643035491)
        TextTable317(5) = StringTable2.GetString(643035450)
        TextTable318(1) = StringTable2.GetString(643552130)
        TextTable318(2) = StringTable2.GetString(643436258)
        TextTable318(3) = StringTable2.GetString(643035639)
        TextTable318(4) = StringTable2.GetString(643762133)
        TextTable318(5) = StringTable2.GetString(643445557)
        TextTable319(1) = StringTable2.GetString(643035621)
        TextTable319(2) = StringTable2.GetString(643035597)
        TextTable319(3) = StringTable2.GetString(643035572)
        TextTable319(4) = StringTable2.GetString(643035255)
        TextTable319(5) = StringTable2.GetString(643035212)
        TextTable320(1) = StringTable2.GetString(643035191)
        TextTable320(2) = StringTable2.GetString(643035162)
        TextTable320(3) = StringTable2.GetString(643035390)
        TextTable320(4) = StringTable2.GetString(643035331)
        TextTable320(5) = StringTable2.GetString(643035290)
        ' All five keys of TextTable321 match TextTable327 slot for slot.
        TextTable321(1) = StringTable2.GetString(643036003)
        TextTable321(2) = StringTable2.GetString(643035975)
        TextTable321(3) = StringTable2.GetString(643035950)
        TextTable321(4) = StringTable2.GetString(643035920)
        TextTable321(5) = StringTable2.GetString(643821431)
        ' All five keys of TextTable322 match TextTable336 slot for slot.
        TextTable322(1) = StringTable2.GetString(643036146)
        TextTable322(2) = StringTable2.GetString(643036111)
        TextTable322(3) = StringTable2.GetString(643036064)
        TextTable322(4) = StringTable2.GetString(643035733)
        TextTable322(5) = StringTable2.GetString(643035694)
        ' Apart from TextTable325, no table from TextTable321 to TextTable335 repeats a key among
        ' its own slots. TextTable321 and TextTable327 are still a pair whose five keys match one
        ' for one, and so are TextTable322 and TextTable336.
        TextTable323(1) = StringTable2.GetString(643035883)
        TextTable323(2) = StringTable2.GetString(643035850)
        TextTable323(3) = StringTable2.GetString(643035802)
        TextTable323(4) = StringTable2.GetString(643036459)
        TextTable323(5) = StringTable2.GetString(643036671)
        TextTable324(1) = StringTable2.GetString(643036598)
        TextTable324(2) = StringTable2.GetString(643036567)
        TextTable324(3) = StringTable2.GetString(643036266)
        TextTable324(4) = StringTable2.GetString(643036169)
        TextTable324(5) = StringTable2.GetString(643036394)
        ' TextTable325 uses one key for slots 1, 4 and 5. Slots 2 and 3 have keys of their own.
        TextTable325(1) = StringTable2.GetString(643036317)
        TextTable325(2) = StringTable2.GetString(643036303)
        TextTable325(3) = StringTable2.GetString(643037054)
        TextTable325(4) = StringTable2.GetString(643036317)
        TextTable325(5) = StringTable2.GetString(643036317)
        TextTable326(1) = StringTable2.GetString(643037032)
        TextTable326(2) = StringTable2.GetString(643037009)
        TextTable326(3) = StringTable2.GetString(643036994)
        TextTable326(4) = StringTable2.GetString(643036974)
        TextTable326(5) = StringTable2.GetString(643036954)
        ' TextTable327 is filled with exactly the keys used for TextTable321, so the two hold the
        ' same texts in every language.
        TextTable327(1) = StringTable2.GetString(643036003)
        TextTable327(2) = StringTable2.GetString(643035975)
        TextTable327(3) = StringTable2.GetString(643035950)
        TextTable327(4) = StringTable2.GetString(643035920)
        TextTable327(5) = StringTable2.GetString(643821431)
        TextTable328(1) = StringTable2.GetString(643037173)
        TextTable328(2) = StringTable2.GetString(643037150)
        TextTable328(3) = StringTable2.GetString(643037116)
        TextTable328(4) = StringTable2.GetString(643037057)
        TextTable328(5) = StringTable2.GetString(643036764)
        TextTable329(1) = StringTable2.GetString(643036707)
        TextTable329(2) = StringTable2.GetString(643036687)
        TextTable329(3) = StringTable2.GetString(643036916)
        TextTable329(4) = StringTable2.GetString(643036875)
        TextTable329(5) = StringTable2.GetString(643036851)
        TextTable330(1) = StringTable2.GetString(643036826)
        TextTable330(2) = StringTable2.GetString(643033470)
        TextTable330(3) = StringTable2.GetString(643033433)
        TextTable330(4) = StringTable2.GetString(643033360)
        TextTable330(5) = StringTable2.GetString(643033582)
        TextTable331(1) = StringTable2.GetString(643033503)
        TextTable331(2) = StringTable2.GetString(643033483)
        TextTable331(3) = StringTable2.GetString(643033201)
        TextTable331(4) = StringTable2.GetString(643033162)
        TextTable331(5) = StringTable2.GetString(643033137)
        TextTable332(1) = StringTable2.GetString(643033096)
        TextTable332(2) = StringTable2.GetString(643033333)
        TextTable332(3) = StringTable2.GetString(643033312)
        TextTable332(4) = StringTable2.GetString(643033283)
        TextTable332(5) = StringTable2.GetString(643033258)
        TextTable333(1) = StringTable2.GetString(643033233)
        TextTable333(2) = StringTable2.GetString(643033983)
        TextTable333(3) = StringTable2.GetString(643033959)
        TextTable333(4) = StringTable2.GetString(643033916)
        TextTable333(5) = StringTable2.GetString(643033885)
        TextTable334(1) = StringTable2.GetString(643033861)
        TextTable334(2) = StringTable2.GetString(643557710)
        TextTable334(3) = StringTable2.GetString(643034102)
        TextTable334(4) = StringTable2.GetString(643034059)
        TextTable334(5) = StringTable2.GetString(643034025)
        TextTable335(1) = StringTable2.GetString(643034006)
        TextTable335(2) = StringTable2.GetString(643033724)
        TextTable335(3) = StringTable2.GetString(643033707)
        TextTable335(4) = StringTable2.GetString(643033664)
        TextTable335(5) = StringTable2.GetString(643033645)
        ' TextTable336 is filled with exactly the keys used for TextTable322, so the two hold the
        ' same texts in every language.
        TextTable336(1) = StringTable2.GetString(643036146)
        TextTable336(2) = StringTable2.GetString(643036111)
        TextTable336(3) = StringTable2.GetString(643036064)
        TextTable336(4) = StringTable2.GetString(643035733)
        TextTable336(5) = StringTable2.GetString(643035694)
        ' No table from TextTable337 through TextTable394 repeats a key among its own five slots.
        ' Several of them share single keys with earlier tables, as the blocks for TextTable349,
        ' TextTable350, TextTable357 and TextTable359 point out.
        TextTable337(1) = StringTable2.GetString(643033630)
        TextTable337(2) = StringTable2.GetString(643033853)
        TextTable337(3) = StringTable2.GetString(643033823)
        TextTable337(4) = StringTable2.GetString(643033762)
        TextTable337(5) = StringTable2.GetString(643033728)
        TextTable338(1) = StringTable2.GetString(643034451)
        TextTable338(2) = StringTable2.GetString(643034412)
        TextTable338(3) = StringTable2.GetString(643034369)
        TextTable338(4) = StringTable2.GetString(643034554)
        TextTable338(5) = StringTable2.GetString(643034511)
        TextTable339(1) = StringTable2.GetString(643034184)
        TextTable339(2) = StringTable2.GetString(643034159)
        TextTable339(3) = StringTable2.GetString(643034120)
        TextTable339(4) = StringTable2.GetString(643034319)
        TextTable339(5) = StringTable2.GetString(643034285)
        TextTable340(1) = StringTable2.GetString(643035004)
        TextTable340(2) = StringTable2.GetString(643034988)
        TextTable340(3) = StringTable2.GetString(643034974)
        TextTable340(4) = StringTable2.GetString(643034939)
        TextTable340(5) = StringTable2.GetString(643034920)
        TextTable341(1) = StringTable2.GetString(643770460)
        TextTable341(2) = StringTable2.GetString(643034907)
        TextTable341(3) = StringTable2.GetString(643034894)
        TextTable341(4) = StringTable2.GetString(643035129)
        TextTable341(5) = StringTable2.GetString(643035113)
        TextTable342(1) = StringTable2.GetString(643500137)
        TextTable342(2) = StringTable2.GetString(643035101)
        TextTable342(3) = StringTable2.GetString(643035076)
        TextTable342(4) = StringTable2.GetString(643035033)
        TextTable342(5) = StringTable2.GetString(643438132)
        TextTable343(1) = StringTable2.GetString(643034750)
        TextTable343(2) = StringTable2.GetString(643034710)
        TextTable343(3) = StringTable2.GetString(643034665)
        TextTable343(4) = StringTable2.GetString(643034634)
        TextTable343(5) = StringTable2.GetString(643034829)
        TextTable344(1) = StringTable2.GetString(643034754)
        TextTable344(2) = StringTable2.GetString(643031380)
        TextTable344(3) = StringTable2.GetString(643031346)
        TextTable344(4) = StringTable2.GetString(643031503)
        TextTable344(5) = StringTable2.GetString(643031445)
        TextTable345(1) = StringTable2.GetString(643031128)
        TextTable345(2) = StringTable2.GetString(643031104)
        TextTable345(3) = StringTable2.GetString(643031087)
        TextTable345(4) = StringTable2.GetString(643031278)
        TextTable345(5) = StringTable2.GetString(643031248)
        TextTable346(1) = StringTable2.GetString(643031217)
        TextTable346(2) = StringTable2.GetString(643031200)
        TextTable346(3) = StringTable2.GetString(643031184)
        TextTable346(4) = StringTable2.GetString(643031934)
        TextTable346(5) = StringTable2.GetString(643031908)
        TextTable347(1) = StringTable2.GetString(643031891)
        TextTable347(2) = StringTable2.GetString(643031860)
        TextTable347(3) = StringTable2.GetString(643031843)
        TextTable347(4) = StringTable2.GetString(643032050)
        TextTable347(5) = StringTable2.GetString(643032014)
        TextTable348(1) = StringTable2.GetString(643031959)
        TextTable348(2) = StringTable2.GetString(643031679)
        TextTable348(3) = StringTable2.GetString(643031651)
        TextTable348(4) = StringTable2.GetString(643031600)
        TextTable348(5) = StringTable2.GetString(643031578)
        ' The slot 2 and slot 5 keys of TextTable349 are the slot 2 and slot 5 keys of
        ' TextTable165.
        TextTable349(1) = StringTable2.GetString(643031777)
        TextTable349(2) = StringTable2.GetString(643567025)
        TextTable349(3) = StringTable2.GetString(643666224)
        TextTable349(4) = StringTable2.GetString(643031762)
        TextTable349(5) = StringTable2.GetString(643666402)
        ' The slot 5 key of TextTable350 is the slot 5 key of TextTable164.
        TextTable350(1) = StringTable2.GetString(643031738)
        TextTable350(2) = StringTable2.GetString(643381906)
        TextTable350(3) = StringTable2.GetString(643031719)
        TextTable350(4) = StringTable2.GetString(643032434)
        TextTable350(5) = StringTable2.GetString(643567055)
        TextTable351(1) = StringTable2.GetString(643032410)
        TextTable351(2) = StringTable2.GetString(643032391)
        TextTable351(3) = StringTable2.GetString(643032368)
        TextTable351(4) = StringTable2.GetString(643032341)
        TextTable351(5) = StringTable2.GetString(643032574)
        TextTable352(1) = StringTable2.GetString(643032548)
        TextTable352(2) = StringTable2.GetString(643032530)
        TextTable352(3) = StringTable2.GetString(643032508)
        TextTable352(4) = StringTable2.GetString(643032457)
        TextTable352(5) = StringTable2.GetString(643032178)
        TextTable353(1) = StringTable2.GetString(643032133)
        TextTable353(2) = StringTable2.GetString(643032112)
        TextTable353(3) = StringTable2.GetString(643032084)
        TextTable353(4) = StringTable2.GetString(643032267)
        TextTable353(5) = StringTable2.GetString(643032230)
        TextTable354(1) = StringTable2.GetString(643032200)
        TextTable354(2) = StringTable2.GetString(643032941)
        TextTable354(3) = StringTable2.GetString(643032918)
        TextTable354(4) = StringTable2.GetString(643032890)
        TextTable354(5) = StringTable2.GetString(643032852)
        TextTable355(1) = StringTable2.GetString(643691044)
        TextTable355(2) = StringTable2.GetString(643033061)
        TextTable355(3) = StringTable2.GetString(643033006)
        TextTable355(4) = StringTable2.GetString(643032647)
        TextTable355(5) = StringTable2.GetString(643691836)
        TextTable356(1) = StringTable2.GetString(643692009)
        TextTable356(2) = StringTable2.GetString(643032591)
        TextTable356(3) = StringTable2.GetString(643032831)
        TextTable356(4) = StringTable2.GetString(643691942)
        TextTable356(5) = StringTable2.GetString(643691923)
        ' Slots 1 and 5 of TextTable357 use the same keys as slots 1 and 5 of TextTable281.
        TextTable357(1) = StringTable2.GetString(643691519)
        TextTable357(2) = StringTable2.GetString(643032782)
        TextTable357(3) = StringTable2.GetString(643032746)
        TextTable357(4) = StringTable2.GetString(643012959)
        TextTable357(5) = StringTable2.GetString(643691105)
        TextTable358(1) = StringTable2.GetString(643012921)
        TextTable358(2) = StringTable2.GetString(643012889)
        TextTable358(3) = StringTable2.GetString(643013105)
        TextTable358(4) = StringTable2.GetString(643013040)
        TextTable358(5) = StringTable2.GetString(643012994)
        ' The slot 3 key of TextTable359 is the slot 3 key of TextTable299.
        TextTable359(1) = StringTable2.GetString(643012673)
        TextTable359(2) = StringTable2.GetString(643012641)
        TextTable359(3) = StringTable2.GetString(643024229)
        TextTable359(4) = StringTable2.GetString(643012608)
        TextTable359(5) = StringTable2.GetString(643012819)
        TextTable360(1) = StringTable2.GetString(643012746)
        TextTable360(2) = StringTable2.GetString(643013478)
        TextTable360(3) = StringTable2.GetString(643013444)
        TextTable360(4) = StringTable2.GetString(643013418)
        TextTable360(5) = StringTable2.GetString(643013380)
        TextTable361(1) = StringTable2.GetString(643013591)
        TextTable361(2) = StringTable2.GetString(643013551)
        TextTable361(3) = StringTable2.GetString(643013505)
        TextTable361(4) = StringTable2.GetString(643013152)
        TextTable361(5) = StringTable2.GetString(643013363)
        TextTable362(1) = StringTable2.GetString(643013319)
        TextTable362(2) = StringTable2.GetString(643013917)
        TextTable362(3) = StringTable2.GetString(643013737)
        TextTable362(4) = StringTable2.GetString(643014649)
        TextTable362(5) = StringTable2.GetString(643014164)
        TextTable363(1) = StringTable2.GetString(643011003)
        TextTable363(2) = StringTable2.GetString(643010975)
        TextTable363(3) = StringTable2.GetString(643010685)
        TextTable363(4) = StringTable2.GetString(643010618)
        TextTable363(5) = StringTable2.GetString(643010580)
        TextTable364(1) = StringTable2.GetString(643010808)
        TextTable364(2) = StringTable2.GetString(643010774)
        TextTable364(3) = StringTable2.GetString(643010737)
        TextTable364(4) = StringTable2.GetString(643011448)
        TextTable364(5) = StringTable2.GetString(643011409)
        TextTable365(1) = StringTable2.GetString(643011362)
        TextTable365(2) = StringTable2.GetString(643011337)
        TextTable365(3) = StringTable2.GetString(643011578)
        TextTable365(4) = StringTable2.GetString(643011544)
        TextTable365(5) = StringTable2.GetString(643011530)
        TextTable366(1) = StringTable2.GetString(643011489)
        TextTable366(2) = StringTable2.GetString(643011465)
        TextTable366(3) = StringTable2.GetString(643011195)
        TextTable366(4) = StringTable2.GetString(643011152)
        TextTable366(5) = StringTable2.GetString(643011134)
        TextTable367(1) = StringTable2.GetString(643011111)
        TextTable367(2) = StringTable2.GetString(643011084)
        TextTable367(3) = StringTable2.GetString(643011314)
        TextTable367(4) = StringTable2.GetString(643011257)
        TextTable367(5) = StringTable2.GetString(643011225)
        TextTable368(1) = StringTable2.GetString(643011965)
        TextTable368(2) = StringTable2.GetString(643011917)
        TextTable368(3) = StringTable2.GetString(643011878)
        TextTable368(4) = StringTable2.GetString(643012031)
        TextTable368(5) = StringTable2.GetString(643011977)
        TextTable369(1) = StringTable2.GetString(643011630)
        TextTable369(2) = StringTable2.GetString(643011829)
        TextTable369(3) = StringTable2.GetString(643011775)
        TextTable369(4) = StringTable2.GetString(643012442)
        TextTable369(5) = StringTable2.GetString(643012384)
        TextTable370(1) = StringTable2.GetString(643012593)
        TextTable370(2) = StringTable2.GetString(643012480)
        TextTable370(3) = StringTable2.GetString(643012108)
        TextTable370(4) = StringTable2.GetString(643008827)
        TextTable370(5) = StringTable2.GetString(643008935)
        TextTable371(1) = StringTable2.GetString(643008700)
        TextTable371(2) = StringTable2.GetString(643008677)
        TextTable371(3) = StringTable2.GetString(643008652)
        TextTable371(4) = StringTable2.GetString(643009359)
        TextTable371(5) = StringTable2.GetString(643009323)
        TextTable372(1) = StringTable2.GetString(643009291)
        TextTable372(2) = StringTable2.GetString(643009506)
        TextTable372(3) = StringTable2.GetString(643009465)
        TextTable372(4) = StringTable2.GetString(643009409)
        TextTable372(5) = StringTable2.GetString(643009095)
        TextTable373(1) = StringTable2.GetString(643009274)
        TextTable373(2) = StringTable2.GetString(643009258)
        TextTable373(3) = StringTable2.GetString(643009243)
        TextTable373(4) = StringTable2.GetString(643009227)
        TextTable373(5) = StringTable2.GetString(643009210)
        TextTable374(1) = StringTable2.GetString(643009193)
        TextTable374(2) = StringTable2.GetString(643009919)
        TextTable374(3) = StringTable2.GetString(643009872)
        TextTable374(4) = StringTable2.GetString(643009834)
        TextTable374(5) = StringTable2.GetString(643010039)
        TextTable375(1) = StringTable2.GetString(643009956)
        TextTable375(2) = StringTable2.GetString(643009649)
        TextTable375(3) = StringTable2.GetString(643009603)
        TextTable375(4) = StringTable2.GetString(643009764)
        TextTable375(5) = StringTable2.GetString(643009715)
        TextTable376(1) = StringTable2.GetString(643010398)
        TextTable376(2) = StringTable2.GetString(643010348)
        TextTable376(3) = StringTable2.GetString(643010305)
        TextTable376(4) = StringTable2.GetString(643010523)
        TextTable376(5) = StringTable2.GetString(643010468)
        TextTable377(1) = StringTable2.GetString(643010133)
        TextTable377(2) = StringTable2.GetString(643010086)
        TextTable377(3) = StringTable2.GetString(643010288)
        TextTable377(4) = StringTable2.GetString(643010197)
        TextTable377(5) = StringTable2.GetString(643006816)
        TextTable378(1) = StringTable2.GetString(643006735)
        TextTable378(2) = StringTable2.GetString(643006974)
        TextTable378(3) = StringTable2.GetString(643006953)
        TextTable378(4) = StringTable2.GetString(643006939)
        TextTable378(5) = StringTable2.GetString(643006916)
        TextTable379(1) = StringTable2.GetString(643006896)
        TextTable379(2) = StringTable2.GetString(643006879)
        TextTable379(3) = StringTable2.GetString(643006855)
        TextTable379(4) = StringTable2.GetString(643006578)
        TextTable379(5) = StringTable2.GetString(643006548)
        TextTable380(1) = StringTable2.GetString(643006509)
        TextTable380(2) = StringTable2.GetString(643006481)
        TextTable380(3) = StringTable2.GetString(643006712)
        TextTable380(4) = StringTable2.GetString(643006641)
        TextTable380(5) = StringTable2.GetString(643006605)
        TextTable381(1) = StringTable2.GetString(643531190)
        TextTable381(2) = StringTable2.GetString(643007336)
        TextTable381(3) = StringTable2.GetString(643379485)
        TextTable381(4) = StringTable2.GetString(643379815)
        TextTable381(5) = StringTable2.GetString(643381046)
        TextTable382(1) = StringTable2.GetString(643562083)
        TextTable382(2) = StringTable2.GetString(643007320)
        TextTable382(3) = StringTable2.GetString(643007301)
        TextTable382(4) = StringTable2.GetString(643007284)
        TextTable382(5) = StringTable2.GetString(643007266)
        TextTable383(1) = StringTable2.GetString(643007245)
        TextTable383(2) = StringTable2.GetString(643007452)
        TextTable383(3) = StringTable2.GetString(643007401)
        TextTable383(4) = StringTable2.GetString(643007068)
        TextTable383(5) = StringTable2.GetString(643007020)
        TextTable384(1) = StringTable2.GetString(643532992)
        TextTable384(2) = StringTable2.GetString(643007191)
        TextTable384(3) = StringTable2.GetString(643007155)
        TextTable384(4) = StringTable2.GetString(643007114)
        TextTable384(5) = StringTable2.GetString(643007847)
        TextTable385(1) = StringTable2.GetString(643007780)
        TextTable385(2) = StringTable2.GetString(643007991)
        TextTable385(3) = StringTable2.GetString(643007951)
        TextTable385(4) = StringTable2.GetString(643007874)
        TextTable385(5) = StringTable2.GetString(643007560)
        TextTable386(1) = StringTable2.GetString(643007739)
        TextTable386(2) = StringTable2.GetString(643007716)
        TextTable386(3) = StringTable2.GetString(643007691)
        TextTable386(4) = StringTable2.GetString(643007630)
        TextTable386(5) = StringTable2.GetString(643008365)
        TextTable387(1) = StringTable2.GetString(643008322)
        TextTable387(2) = StringTable2.GetString(643008283)
        TextTable387(3) = StringTable2.GetString(643008496)
        TextTable387(4) = StringTable2.GetString(643008415)
        TextTable387(5) = StringTable2.GetString(643008088)
        TextTable388(1) = StringTable2.GetString(643526333)
        TextTable388(2) = StringTable2.GetString(643008009)
        TextTable388(3) = StringTable2.GetString(643008252)
        TextTable388(4) = StringTable2.GetString(643008233)
        TextTable388(5) = StringTable2.GetString(643761551)
        TextTable389(1) = StringTable2.GetString(643008215)
        TextTable389(2) = StringTable2.GetString(643008191)
        TextTable389(3) = StringTable2.GetString(643008170)
        TextTable389(4) = StringTable2.GetString(643021183)
        TextTable389(5) = StringTable2.GetString(643021156)
        TextTable390(1) = StringTable2.GetString(643021138)
        TextTable390(2) = StringTable2.GetString(643021108)
        TextTable390(3) = StringTable2.GetString(643021080)
        TextTable390(4) = StringTable2.GetString(643021283)
        TextTable390(5) = StringTable2.GetString(643021251)
        TextTable391(1) = StringTable2.GetString(643021226)
        TextTable391(2) = StringTable2.GetString(643021202)
        TextTable391(3) = StringTable2.GetString(643020922)
        TextTable391(4) = StringTable2.GetString(643020875)
        TextTable391(5) = StringTable2.GetString(643020850)
        TextTable392(1) = StringTable2.GetString(643020824)
        TextTable392(2) = StringTable2.GetString(643020806)
        TextTable392(3) = StringTable2.GetString(643021038)
        TextTable392(4) = StringTable2.GetString(643021015)
        TextTable392(5) = StringTable2.GetString(643020987)
        TextTable393(1) = StringTable2.GetString(643020952)
        TextTable393(2) = StringTable2.GetString(643020929)
        TextTable393(3) = StringTable2.GetString(643021678)
        TextTable393(4) = StringTable2.GetString(643021647)
        TextTable393(5) = StringTable2.GetString(643021627)
        ' TextTable394 is the last table that LoadTextTables fills in all five slots. A run that
        ' fails after this block leaves every five-slot table complete. Some or all of the slot 1
        ' only tables, and TextTable130 and TextTable158, then stay Nothing.
        TextTable394(1) = StringTable2.GetString(643021597)
        TextTable394(2) = StringTable2.GetString(643021823)
        TextTable394(3) = StringTable2.GetString(643021793)
        TextTable394(4) = StringTable2.GetString(643021724)
        TextTable394(5) = StringTable2.GetString(643021433)
        ' From here to TextTable435, each table gets only a slot 1 assignment. The lines for
        ' TextTable158 and TextTable130 also sit in this run. Reading slots 2 to 5 of any of these
        ' tables gives Nothing.
        TextTable395(1) = StringTable2.GetString(643021356)
        ' TextTable395 to TextTable435 form a run of 41 tables that get slot 1 only. A failure
        ' partway through leaves the tables before the failing line with slot 1 set and the rest
        ' Nothing in every slot. For example, a failure on this TextTable396 line leaves
        ' TextTable395 set and TextTable396 onward unset.
        TextTable396(1) = StringTable2.GetString(643536268)
        TextTable397(1) = StringTable2.GetString(643529222)
        TextTable398(1) = StringTable2.GetString(643021342)
        TextTable399(1) = StringTable2.GetString(643021558)
        TextTable400(1) = StringTable2.GetString(643524847)
        TextTable401(1) = StringTable2.GetString(643021534)
        TextTable402(1) = StringTable2.GetString(643021507)
        TextTable403(1) = StringTable2.GetString(643021484)
        TextTable404(1) = StringTable2.GetString(643021466)
        TextTable405(1) = StringTable2.GetString(643022201)
        TextTable406(1) = StringTable2.GetString(643022184)
        TextTable407(1) = StringTable2.GetString(643536230)
        TextTable408(1) = StringTable2.GetString(643535489)
        TextTable409(1) = StringTable2.GetString(643022170)
        TextTable410(1) = StringTable2.GetString(643022151)
        TextTable411(1) = StringTable2.GetString(643022080)
        ' TextTable412 is the last table before the lines for TextTable158 and TextTable130. A
        ' failure at or before this line leaves both of those tables Nothing in every slot, even
        ' though their numeric neighbours may already be loaded.
        TextTable412(1) = StringTable2.GetString(643022292)
        ' TextTable158 and TextTable130 are filled here, out of numeric order. Their earlier
        ' positions in the sequence have no assignment. TextTable158 gets slots 1 and 2, and
        ' TextTable130 gets slot 1 only. Each table is assigned in one place only, so moving these
        ' lines into numeric order would not change the result, provided they stay before the
        ' InitializeLabels call.
        TextTable158(1) = StringTable2.GetString(643022265)
        ' This is the only slot 2 write for TextTable158. If it throws, TextTable158 has slot 1
        ' only and TextTable130 is still Nothing. The method also stops before the remaining slot
        ' 1 tables from TextTable413 on.
        TextTable158(2) = StringTable2.GetString(643022250)
        ' This is the only assignment to TextTable130, and it runs after every other assignment
        ' line above it. A failure on any earlier line leaves TextTable130 Nothing even though
        ' TextTable129 and TextTable131 may already be loaded.
        TextTable130(1) = StringTable2.GetString(643022220)
        ' Numbering resumes at TextTable413. From here to TextTable435, each line writes slot 1 of
        ' a different table, so a failure on one of these lines leaves that table and each later
        ' one in this run without any text.
        TextTable413(1) = StringTable2.GetString(643561878)
        TextTable414(1) = StringTable2.GetString(643021948)
        TextTable415(1) = StringTable2.GetString(643524780)
        TextTable416(1) = StringTable2.GetString(643524818)
        TextTable417(1) = StringTable2.GetString(643021935)
        TextTable418(1) = StringTable2.GetString(643021919)
        TextTable419(1) = StringTable2.GetString(643021900)
        TextTable420(1) = StringTable2.GetString(643021885)
        TextTable421(1) = StringTable2.GetString(643021854)
        TextTable422(1) = StringTable2.GetString(643021834)
        TextTable423(1) = StringTable2.GetString(643524770)
        TextTable424(1) = StringTable2.GetString(643528953)
        TextTable425(1) = StringTable2.GetString(643529337)
        TextTable426(1) = StringTable2.GetString(643525500)
        TextTable427(1) = StringTable2.GetString(643529349)
        TextTable428(1) = StringTable2.GetString(643690885)
        TextTable429(1) = StringTable2.GetString(643022070)
        TextTable430(1) = StringTable2.GetString(643022054)
        TextTable431(1) = StringTable2.GetString(643022038)
        TextTable432(1) = StringTable2.GetString(643022013)
        TextTable433(1) = StringTable2.GetString(643507962)
        TextTable434(1) = StringTable2.GetString(643507940)
        ' This is the final GetString call. If it throws, every other table has already been
        ' written, but TextTable435 keeps its previous value and ColumnLabels.InitializeLabels
        ' does not run on this call.
        TextTable435(1) = StringTable2.GetString(643507925)
        ' This call comes after every table assignment, so anything it reads from these tables is
        ' already set when it runs. Moving it earlier would expose it to Nothing in every table
        ' not yet filled. If a GetString call above throws, execution never reaches this line.
        ColumnLabels.InitializeLabels()
    End Sub
End Module
