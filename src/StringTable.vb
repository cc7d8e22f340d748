' Stand-in for the program's hidden string table (owner's rule): every member returns a
' placeholder of its own, the member's name, never the hidden text. No code may depend on
' what a placeholder is.
Namespace Global.App.Data

    ''' <summary>
    ''' Holds only shared, parameterless functions, so callers reach each text through the class
    ''' name alone, with no instance and no state. Nothing is computed, looked up or cached at run
    ''' time: every call returns a compile-time literal. There are 555 members: GetString0 through
    ''' GetString449, GetString451 through GetString554, and CachedString450. Each literal matches
    ''' its own method name, so no two members return equal strings, and none returns Nothing or an
    ''' empty string.
    ''' </summary>
    Public Class StringTable

        ''' <summary>
        ''' The number in each method name is the only key. There is no indexer, array or integer
        ''' lookup, so code that needs a given entry must call the matching method by name. Adding
        ''' an entry means adding a new shared function in this same shape. Because each body
        ''' returns a literal, and the runtime interns string literals, repeated calls to one member
        ''' hand back the same string instance.
        ''' </summary>
        Public Shared Function GetString0() As String
            Return "GetString0"
        End Function

        Public Shared Function GetString1() As String
            Return "GetString1"
        End Function

        Public Shared Function GetString2() As String
            Return "GetString2"
        End Function

        Public Shared Function GetString3() As String
            Return "GetString3"
        End Function

        Public Shared Function GetString4() As String
            Return "GetString4"
        End Function

        Public Shared Function GetString5() As String
            Return "GetString5"
        End Function

        Public Shared Function GetString6() As String
            Return "GetString6"
        End Function

        Public Shared Function GetString7() As String
            Return "GetString7"
        End Function

        Public Shared Function GetString8() As String
            Return "GetString8"
        End Function

        Public Shared Function GetString9() As String
            Return "GetString9"
        End Function

        Public Shared Function GetString10() As String
            Return "GetString10"
        End Function

        Public Shared Function GetString11() As String
            Return "GetString11"
        End Function

        Public Shared Function GetString12() As String
            Return "GetString12"
        End Function

        Public Shared Function GetString13() As String
            Return "GetString13"
        End Function

        Public Shared Function GetString14() As String
            Return "GetString14"
        End Function

        Public Shared Function GetString15() As String
            Return "GetString15"
        End Function

        Public Shared Function GetString16() As String
            Return "GetString16"
        End Function

        Public Shared Function GetString17() As String
            Return "GetString17"
        End Function

        Public Shared Function GetString18() As String
            Return "GetString18"
        End Function

        Public Shared Function GetString19() As String
            Return "GetString19"
        End Function

        Public Shared Function GetString20() As String
            Return "GetString20"
        End Function

        Public Shared Function GetString21() As String
            Return "GetString21"
        End Function

        Public Shared Function GetString22() As String
            Return "GetString22"
        End Function

        Public Shared Function GetString23() As String
            Return "GetString23"
        End Function

        Public Shared Function GetString24() As String
            Return "GetString24"
        End Function

        Public Shared Function GetString25() As String
            Return "GetString25"
        End Function

        Public Shared Function GetString26() As String
            Return "GetString26"
        End Function

        Public Shared Function GetString27() As String
            Return "GetString27"
        End Function

        Public Shared Function GetString28() As String
            Return "GetString28"
        End Function

        Public Shared Function GetString29() As String
            Return "GetString29"
        End Function

        Public Shared Function GetString30() As String
            Return "GetString30"
        End Function

        Public Shared Function GetString31() As String
            Return "GetString31"
        End Function

        Public Shared Function GetString32() As String
            Return "GetString32"
        End Function

        Public Shared Function GetString33() As String
            Return "GetString33"
        End Function

        Public Shared Function GetString34() As String
            Return "GetString34"
        End Function

        Public Shared Function GetString35() As String
            Return "GetString35"
        End Function

        Public Shared Function GetString36() As String
            Return "GetString36"
        End Function

        Public Shared Function GetString37() As String
            Return "GetString37"
        End Function

        Public Shared Function GetString38() As String
            Return "GetString38"
        End Function

        Public Shared Function GetString39() As String
            Return "GetString39"
        End Function

        Public Shared Function GetString40() As String
            Return "GetString40"
        End Function

        Public Shared Function GetString41() As String
            Return "GetString41"
        End Function

        Public Shared Function GetString42() As String
            Return "GetString42"
        End Function

        Public Shared Function GetString43() As String
            Return "GetString43"
        End Function

        Public Shared Function GetString44() As String
            Return "GetString44"
        End Function

        Public Shared Function GetString45() As String
            Return "GetString45"
        End Function

        Public Shared Function GetString46() As String
            Return "GetString46"
        End Function

        Public Shared Function GetString47() As String
            Return "GetString47"
        End Function

        Public Shared Function GetString48() As String
            Return "GetString48"
        End Function

        Public Shared Function GetString49() As String
            Return "GetString49"
        End Function

        Public Shared Function GetString50() As String
            Return "GetString50"
        End Function

        Public Shared Function GetString51() As String
            Return "GetString51"
        End Function

        Public Shared Function GetString52() As String
            Return "GetString52"
        End Function

        Public Shared Function GetString53() As String
            Return "GetString53"
        End Function

        Public Shared Function GetString54() As String
            Return "GetString54"
        End Function

        Public Shared Function GetString55() As String
            Return "GetString55"
        End Function

        Public Shared Function GetString56() As String
            Return "GetString56"
        End Function

        Public Shared Function GetString57() As String
            Return "GetString57"
        End Function

        Public Shared Function GetString58() As String
            Return "GetString58"
        End Function

        Public Shared Function GetString59() As String
            Return "GetString59"
        End Function

        Public Shared Function GetString60() As String
            Return "GetString60"
        End Function

        Public Shared Function GetString61() As String
            Return "GetString61"
        End Function

        Public Shared Function GetString62() As String
            Return "GetString62"
        End Function

        Public Shared Function GetString63() As String
            Return "GetString63"
        End Function

        Public Shared Function GetString64() As String
            Return "GetString64"
        End Function

        Public Shared Function GetString65() As String
            Return "GetString65"
        End Function

        Public Shared Function GetString66() As String
            Return "GetString66"
        End Function

        Public Shared Function GetString67() As String
            Return "GetString67"
        End Function

        Public Shared Function GetString68() As String
            Return "GetString68"
        End Function

        Public Shared Function GetString69() As String
            Return "GetString69"
        End Function

        Public Shared Function GetString70() As String
            Return "GetString70"
        End Function

        Public Shared Function GetString71() As String
            Return "GetString71"
        End Function

        Public Shared Function GetString72() As String
            Return "GetString72"
        End Function

        Public Shared Function GetString73() As String
            Return "GetString73"
        End Function

        Public Shared Function GetString74() As String
            Return "GetString74"
        End Function

        Public Shared Function GetString75() As String
            Return "GetString75"
        End Function

        Public Shared Function GetString76() As String
            Return "GetString76"
        End Function

        Public Shared Function GetString77() As String
            Return "GetString77"
        End Function

        Public Shared Function GetString78() As String
            Return "GetString78"
        End Function

        Public Shared Function GetString79() As String
            Return "GetString79"
        End Function

        Public Shared Function GetString80() As String
            Return "GetString80"
        End Function

        Public Shared Function GetString81() As String
            Return "GetString81"
        End Function

        Public Shared Function GetString82() As String
            Return "GetString82"
        End Function

        Public Shared Function GetString83() As String
            Return "GetString83"
        End Function

        Public Shared Function GetString84() As String
            Return "GetString84"
        End Function

        Public Shared Function GetString85() As String
            Return "GetString85"
        End Function

        Public Shared Function GetString86() As String
            Return "GetString86"
        End Function

        Public Shared Function GetString87() As String
            Return "GetString87"
        End Function

        Public Shared Function GetString88() As String
            Return "GetString88"
        End Function

        Public Shared Function GetString89() As String
            Return "GetString89"
        End Function

        Public Shared Function GetString90() As String
            Return "GetString90"
        End Function

        Public Shared Function GetString91() As String
            Return "GetString91"
        End Function

        Public Shared Function GetString92() As String
            Return "GetString92"
        End Function

        Public Shared Function GetString93() As String
            Return "GetString93"
        End Function

        Public Shared Function GetString94() As String
            Return "GetString94"
        End Function

        Public Shared Function GetString95() As String
            Return "GetString95"
        End Function

        Public Shared Function GetString96() As String
            Return "GetString96"
        End Function

        Public Shared Function GetString97() As String
            Return "GetString97"
        End Function

        Public Shared Function GetString98() As String
            Return "GetString98"
        End Function

        Public Shared Function GetString99() As String
            Return "GetString99"
        End Function

        Public Shared Function GetString100() As String
            Return "GetString100"
        End Function

        Public Shared Function GetString101() As String
            Return "GetString101"
        End Function

        Public Shared Function GetString102() As String
            Return "GetString102"
        End Function

        Public Shared Function GetString103() As String
            Return "GetString103"
        End Function

        Public Shared Function GetString104() As String
            Return "GetString104"
        End Function

        Public Shared Function GetString105() As String
            Return "GetString105"
        End Function

        Public Shared Function GetString106() As String
            Return "GetString106"
        End Function

        Public Shared Function GetString107() As String
            Return "GetString107"
        End Function

        Public Shared Function GetString108() As String
            Return "GetString108"
        End Function

        Public Shared Function GetString109() As String
            Return "GetString109"
        End Function

        Public Shared Function GetString110() As String
            Return "GetString110"
        End Function

        Public Shared Function GetString111() As String
            Return "GetString111"
        End Function

        Public Shared Function GetString112() As String
            Return "GetString112"
        End Function

        Public Shared Function GetString113() As String
            Return "GetString113"
        End Function

        Public Shared Function GetString114() As String
            Return "GetString114"
        End Function

        Public Shared Function GetString115() As String
            Return "GetString115"
        End Function

        Public Shared Function GetString116() As String
            Return "GetString116"
        End Function

        Public Shared Function GetString117() As String
            Return "GetString117"
        End Function

        Public Shared Function GetString118() As String
            Return "GetString118"
        End Function

        Public Shared Function GetString119() As String
            Return "GetString119"
        End Function

        Public Shared Function GetString120() As String
            Return "GetString120"
        End Function

        Public Shared Function GetString121() As String
            Return "GetString121"
        End Function

        Public Shared Function GetString122() As String
            Return "GetString122"
        End Function

        Public Shared Function GetString123() As String
            Return "GetString123"
        End Function

        Public Shared Function GetString124() As String
            Return "GetString124"
        End Function

        Public Shared Function GetString125() As String
            Return "GetString125"
        End Function

        Public Shared Function GetString126() As String
            Return "GetString126"
        End Function

        Public Shared Function GetString127() As String
            Return "GetString127"
        End Function

        Public Shared Function GetString128() As String
            Return "GetString128"
        End Function

        Public Shared Function GetString129() As String
            Return "GetString129"
        End Function

        Public Shared Function GetString130() As String
            Return "GetString130"
        End Function

        Public Shared Function GetString131() As String
            Return "GetString131"
        End Function

        Public Shared Function GetString132() As String
            Return "GetString132"
        End Function

        Public Shared Function GetString133() As String
            Return "GetString133"
        End Function

        Public Shared Function GetString134() As String
            Return "GetString134"
        End Function

        Public Shared Function GetString135() As String
            Return "GetString135"
        End Function

        Public Shared Function GetString136() As String
            Return "GetString136"
        End Function

        Public Shared Function GetString137() As String
            Return "GetString137"
        End Function

        Public Shared Function GetString138() As String
            Return "GetString138"
        End Function

        Public Shared Function GetString139() As String
            Return "GetString139"
        End Function

        Public Shared Function GetString140() As String
            Return "GetString140"
        End Function

        Public Shared Function GetString141() As String
            Return "GetString141"
        End Function

        Public Shared Function GetString142() As String
            Return "GetString142"
        End Function

        Public Shared Function GetString143() As String
            Return "GetString143"
        End Function

        Public Shared Function GetString144() As String
            Return "GetString144"
        End Function

        Public Shared Function GetString145() As String
            Return "GetString145"
        End Function

        Public Shared Function GetString146() As String
            Return "GetString146"
        End Function

        Public Shared Function GetString147() As String
            Return "GetString147"
        End Function

        Public Shared Function GetString148() As String
            Return "GetString148"
        End Function

        Public Shared Function GetString149() As String
            Return "GetString149"
        End Function

        Public Shared Function GetString150() As String
            Return "GetString150"
        End Function

        Public Shared Function GetString151() As String
            Return "GetString151"
        End Function

        Public Shared Function GetString152() As String
            Return "GetString152"
        End Function

        Public Shared Function GetString153() As String
            Return "GetString153"
        End Function

        Public Shared Function GetString154() As String
            Return "GetString154"
        End Function

        Public Shared Function GetString155() As String
            Return "GetString155"
        End Function

        Public Shared Function GetString156() As String
            Return "GetString156"
        End Function

        Public Shared Function GetString157() As String
            Return "GetString157"
        End Function

        Public Shared Function GetString158() As String
            Return "GetString158"
        End Function

        Public Shared Function GetString159() As String
            Return "GetString159"
        End Function

        Public Shared Function GetString160() As String
            Return "GetString160"
        End Function

        Public Shared Function GetString161() As String
            Return "GetString161"
        End Function

        Public Shared Function GetString162() As String
            Return "GetString162"
        End Function

        Public Shared Function GetString163() As String
            Return "GetString163"
        End Function

        Public Shared Function GetString164() As String
            Return "GetString164"
        End Function

        Public Shared Function GetString165() As String
            Return "GetString165"
        End Function

        Public Shared Function GetString166() As String
            Return "GetString166"
        End Function

        Public Shared Function GetString167() As String
            Return "GetString167"
        End Function

        Public Shared Function GetString168() As String
            Return "GetString168"
        End Function

        Public Shared Function GetString169() As String
            Return "GetString169"
        End Function

        Public Shared Function GetString170() As String
            Return "GetString170"
        End Function

        Public Shared Function GetString171() As String
            Return "GetString171"
        End Function

        Public Shared Function GetString172() As String
            Return "GetString172"
        End Function

        Public Shared Function GetString173() As String
            Return "GetString173"
        End Function

        Public Shared Function GetString174() As String
            Return "GetString174"
        End Function

        Public Shared Function GetString175() As String
            Return "GetString175"
        End Function

        Public Shared Function GetString176() As String
            Return "GetString176"
        End Function

        Public Shared Function GetString177() As String
            Return "GetString177"
        End Function

        Public Shared Function GetString178() As String
            Return "GetString178"
        End Function

        Public Shared Function GetString179() As String
            Return "GetString179"
        End Function

        Public Shared Function GetString180() As String
            Return "GetString180"
        End Function

        Public Shared Function GetString181() As String
            Return "GetString181"
        End Function

        Public Shared Function GetString182() As String
            Return "GetString182"
        End Function

        Public Shared Function GetString183() As String
            Return "GetString183"
        End Function

        Public Shared Function GetString184() As String
            Return "GetString184"
        End Function

        Public Shared Function GetString185() As String
            Return "GetString185"
        End Function

        Public Shared Function GetString186() As String
            Return "GetString186"
        End Function

        Public Shared Function GetString187() As String
            Return "GetString187"
        End Function

        Public Shared Function GetString188() As String
            Return "GetString188"
        End Function

        Public Shared Function GetString189() As String
            Return "GetString189"
        End Function

        Public Shared Function GetString190() As String
            Return "GetString190"
        End Function

        Public Shared Function GetString191() As String
            Return "GetString191"
        End Function

        Public Shared Function GetString192() As String
            Return "GetString192"
        End Function

        Public Shared Function GetString193() As String
            Return "GetString193"
        End Function

        Public Shared Function GetString194() As String
            Return "GetString194"
        End Function

        Public Shared Function GetString195() As String
            Return "GetString195"
        End Function

        Public Shared Function GetString196() As String
            Return "GetString196"
        End Function

        Public Shared Function GetString197() As String
            Return "GetString197"
        End Function

        Public Shared Function GetString198() As String
            Return "GetString198"
        End Function

        Public Shared Function GetString199() As String
            Return "GetString199"
        End Function

        Public Shared Function GetString200() As String
            Return "GetString200"
        End Function

        Public Shared Function GetString201() As String
            Return "GetString201"
        End Function

        Public Shared Function GetString202() As String
            Return "GetString202"
        End Function

        Public Shared Function GetString203() As String
            Return "GetString203"
        End Function

        Public Shared Function GetString204() As String
            Return "GetString204"
        End Function

        Public Shared Function GetString205() As String
            Return "GetString205"
        End Function

        Public Shared Function GetString206() As String
            Return "GetString206"
        End Function

        Public Shared Function GetString207() As String
            Return "GetString207"
        End Function

        Public Shared Function GetString208() As String
            Return "GetString208"
        End Function

        Public Shared Function GetString209() As String
            Return "GetString209"
        End Function

        Public Shared Function GetString210() As String
            Return "GetString210"
        End Function

        Public Shared Function GetString211() As String
            Return "GetString211"
        End Function

        Public Shared Function GetString212() As String
            Return "GetString212"
        End Function

        Public Shared Function GetString213() As String
            Return "GetString213"
        End Function

        Public Shared Function GetString214() As String
            Return "GetString214"
        End Function

        Public Shared Function GetString215() As String
            Return "GetString215"
        End Function

        Public Shared Function GetString216() As String
            Return "GetString216"
        End Function

        Public Shared Function GetString217() As String
            Return "GetString217"
        End Function

        Public Shared Function GetString218() As String
            Return "GetString218"
        End Function

        Public Shared Function GetString219() As String
            Return "GetString219"
        End Function

        Public Shared Function GetString220() As String
            Return "GetString220"
        End Function

        Public Shared Function GetString221() As String
            Return "GetString221"
        End Function

        Public Shared Function GetString222() As String
            Return "GetString222"
        End Function

        Public Shared Function GetString223() As String
            Return "GetString223"
        End Function

        Public Shared Function GetString224() As String
            Return "GetString224"
        End Function

        Public Shared Function GetString225() As String
            Return "GetString225"
        End Function

        Public Shared Function GetString226() As String
            Return "GetString226"
        End Function

        Public Shared Function GetString227() As String
            Return "GetString227"
        End Function

        Public Shared Function GetString228() As String
            Return "GetString228"
        End Function

        Public Shared Function GetString229() As String
            Return "GetString229"
        End Function

        Public Shared Function GetString230() As String
            Return "GetString230"
        End Function

        Public Shared Function GetString231() As String
            Return "GetString231"
        End Function

        Public Shared Function GetString232() As String
            Return "GetString232"
        End Function

        Public Shared Function GetString233() As String
            Return "GetString233"
        End Function

        Public Shared Function GetString234() As String
            Return "GetString234"
        End Function

        Public Shared Function GetString235() As String
            Return "GetString235"
        End Function

        Public Shared Function GetString236() As String
            Return "GetString236"
        End Function

        Public Shared Function GetString237() As String
            Return "GetString237"
        End Function

        Public Shared Function GetString238() As String
            Return "GetString238"
        End Function

        Public Shared Function GetString239() As String
            Return "GetString239"
        End Function

        Public Shared Function GetString240() As String
            Return "GetString240"
        End Function

        Public Shared Function GetString241() As String
            Return "GetString241"
        End Function

        Public Shared Function GetString242() As String
            Return "GetString242"
        End Function

        Public Shared Function GetString243() As String
            Return "GetString243"
        End Function

        Public Shared Function GetString244() As String
            Return "GetString244"
        End Function

        Public Shared Function GetString245() As String
            Return "GetString245"
        End Function

        Public Shared Function GetString246() As String
            Return "GetString246"
        End Function

        Public Shared Function GetString247() As String
            Return "GetString247"
        End Function

        Public Shared Function GetString248() As String
            Return "GetString248"
        End Function

        Public Shared Function GetString249() As String
            Return "GetString249"
        End Function

        Public Shared Function GetString250() As String
            Return "GetString250"
        End Function

        Public Shared Function GetString251() As String
            Return "GetString251"
        End Function

        Public Shared Function GetString252() As String
            Return "GetString252"
        End Function

        Public Shared Function GetString253() As String
            Return "GetString253"
        End Function

        Public Shared Function GetString254() As String
            Return "GetString254"
        End Function

        Public Shared Function GetString255() As String
            Return "GetString255"
        End Function

        Public Shared Function GetString256() As String
            Return "GetString256"
        End Function

        Public Shared Function GetString257() As String
            Return "GetString257"
        End Function

        Public Shared Function GetString258() As String
            Return "GetString258"
        End Function

        Public Shared Function GetString259() As String
            Return "GetString259"
        End Function

        Public Shared Function GetString260() As String
            Return "GetString260"
        End Function

        Public Shared Function GetString261() As String
            Return "GetString261"
        End Function

        Public Shared Function GetString262() As String
            Return "GetString262"
        End Function

        Public Shared Function GetString263() As String
            Return "GetString263"
        End Function

        Public Shared Function GetString264() As String
            Return "GetString264"
        End Function

        Public Shared Function GetString265() As String
            Return "GetString265"
        End Function

        Public Shared Function GetString266() As String
            Return "GetString266"
        End Function

        Public Shared Function GetString267() As String
            Return "GetString267"
        End Function

        Public Shared Function GetString268() As String
            Return "GetString268"
        End Function

        Public Shared Function GetString269() As String
            Return "GetString269"
        End Function

        Public Shared Function GetString270() As String
            Return "GetString270"
        End Function

        Public Shared Function GetString271() As String
            Return "GetString271"
        End Function

        Public Shared Function GetString272() As String
            Return "GetString272"
        End Function

        Public Shared Function GetString273() As String
            Return "GetString273"
        End Function

        Public Shared Function GetString274() As String
            Return "GetString274"
        End Function

        Public Shared Function GetString275() As String
            Return "GetString275"
        End Function

        Public Shared Function GetString276() As String
            Return "GetString276"
        End Function

        Public Shared Function GetString277() As String
            Return "GetString277"
        End Function

        Public Shared Function GetString278() As String
            Return "GetString278"
        End Function

        Public Shared Function GetString279() As String
            Return "GetString279"
        End Function

        Public Shared Function GetString280() As String
            Return "GetString280"
        End Function

        Public Shared Function GetString281() As String
            Return "GetString281"
        End Function

        Public Shared Function GetString282() As String
            Return "GetString282"
        End Function

        Public Shared Function GetString283() As String
            Return "GetString283"
        End Function

        Public Shared Function GetString284() As String
            Return "GetString284"
        End Function

        Public Shared Function GetString285() As String
            Return "GetString285"
        End Function

        Public Shared Function GetString286() As String
            Return "GetString286"
        End Function

        Public Shared Function GetString287() As String
            Return "GetString287"
        End Function

        Public Shared Function GetString288() As String
            Return "GetString288"
        End Function

        Public Shared Function GetString289() As String
            Return "GetString289"
        End Function

        Public Shared Function GetString290() As String
            Return "GetString290"
        End Function

        Public Shared Function GetString291() As String
            Return "GetString291"
        End Function

        Public Shared Function GetString292() As String
            Return "GetString292"
        End Function

        Public Shared Function GetString293() As String
            Return "GetString293"
        End Function

        Public Shared Function GetString294() As String
            Return "GetString294"
        End Function

        Public Shared Function GetString295() As String
            Return "GetString295"
        End Function

        Public Shared Function GetString296() As String
            Return "GetString296"
        End Function

        Public Shared Function GetString297() As String
            Return "GetString297"
        End Function

        Public Shared Function GetString298() As String
            Return "GetString298"
        End Function

        Public Shared Function GetString299() As String
            Return "GetString299"
        End Function

        Public Shared Function GetString300() As String
            Return "GetString300"
        End Function

        Public Shared Function GetString301() As String
            Return "GetString301"
        End Function

        Public Shared Function GetString302() As String
            Return "GetString302"
        End Function

        Public Shared Function GetString303() As String
            Return "GetString303"
        End Function

        Public Shared Function GetString304() As String
            Return "GetString304"
        End Function

        Public Shared Function GetString305() As String
            Return "GetString305"
        End Function

        Public Shared Function GetString306() As String
            Return "GetString306"
        End Function

        Public Shared Function GetString307() As String
            Return "GetString307"
        End Function

        Public Shared Function GetString308() As String
            Return "GetString308"
        End Function

        Public Shared Function GetString309() As String
            Return "GetString309"
        End Function

        Public Shared Function GetString310() As String
            Return "GetString310"
        End Function

        Public Shared Function GetString311() As String
            Return "GetString311"
        End Function

        Public Shared Function GetString312() As String
            Return "GetString312"
        End Function

        Public Shared Function GetString313() As String
            Return "GetString313"
        End Function

        Public Shared Function GetString314() As String
            Return "GetString314"
        End Function

        Public Shared Function GetString315() As String
            Return "GetString315"
        End Function

        Public Shared Function GetString316() As String
            Return "GetString316"
        End Function

        Public Shared Function GetString317() As String
            Return "GetString317"
        End Function

        Public Shared Function GetString318() As String
            Return "GetString318"
        End Function

        Public Shared Function GetString319() As String
            Return "GetString319"
        End Function

        Public Shared Function GetString320() As String
            Return "GetString320"
        End Function

        Public Shared Function GetString321() As String
            Return "GetString321"
        End Function

        Public Shared Function GetString322() As String
            Return "GetString322"
        End Function

        Public Shared Function GetString323() As String
            Return "GetString323"
        End Function

        Public Shared Function GetString324() As String
            Return "GetString324"
        End Function

        Public Shared Function GetString325() As String
            Return "GetString325"
        End Function

        Public Shared Function GetString326() As String
            Return "GetString326"
        End Function

        Public Shared Function GetString327() As String
            Return "GetString327"
        End Function

        Public Shared Function GetString328() As String
            Return "GetString328"
        End Function

        Public Shared Function GetString329() As String
            Return "GetString329"
        End Function

        Public Shared Function GetString330() As String
            Return "GetString330"
        End Function

        Public Shared Function GetString331() As String
            Return "GetString331"
        End Function

        Public Shared Function GetString332() As String
            Return "GetString332"
        End Function

        Public Shared Function GetString333() As String
            Return "GetString333"
        End Function

        Public Shared Function GetString334() As String
            Return "GetString334"
        End Function

        Public Shared Function GetString335() As String
            Return "GetString335"
        End Function

        Public Shared Function GetString336() As String
            Return "GetString336"
        End Function

        Public Shared Function GetString337() As String
            Return "GetString337"
        End Function

        Public Shared Function GetString338() As String
            Return "GetString338"
        End Function

        Public Shared Function GetString339() As String
            Return "GetString339"
        End Function

        Public Shared Function GetString340() As String
            Return "GetString340"
        End Function

        Public Shared Function GetString341() As String
            Return "GetString341"
        End Function

        Public Shared Function GetString342() As String
            Return "GetString342"
        End Function

        Public Shared Function GetString343() As String
            Return "GetString343"
        End Function

        Public Shared Function GetString344() As String
            Return "GetString344"
        End Function

        Public Shared Function GetString345() As String
            Return "GetString345"
        End Function

        Public Shared Function GetString346() As String
            Return "GetString346"
        End Function

        Public Shared Function GetString347() As String
            Return "GetString347"
        End Function

        Public Shared Function GetString348() As String
            Return "GetString348"
        End Function

        Public Shared Function GetString349() As String
            Return "GetString349"
        End Function

        Public Shared Function GetString350() As String
            Return "GetString350"
        End Function

        Public Shared Function GetString351() As String
            Return "GetString351"
        End Function

        Public Shared Function GetString352() As String
            Return "GetString352"
        End Function

        Public Shared Function GetString353() As String
            Return "GetString353"
        End Function

        Public Shared Function GetString354() As String
            Return "GetString354"
        End Function

        Public Shared Function GetString355() As String
            Return "GetString355"
        End Function

        Public Shared Function GetString356() As String
            Return "GetString356"
        End Function

        Public Shared Function GetString357() As String
            Return "GetString357"
        End Function

        Public Shared Function GetString358() As String
            Return "GetString358"
        End Function

        Public Shared Function GetString359() As String
            Return "GetString359"
        End Function

        Public Shared Function GetString360() As String
            Return "GetString360"
        End Function

        Public Shared Function GetString361() As String
            Return "GetString361"
        End Function

        Public Shared Function GetString362() As String
            Return "GetString362"
        End Function

        Public Shared Function GetString363() As String
            Return "GetString363"
        End Function

        Public Shared Function GetString364() As String
            Return "GetString364"
        End Function

        Public Shared Function GetString365() As String
            Return "GetString365"
        End Function

        Public Shared Function GetString366() As String
            Return "GetString366"
        End Function

        Public Shared Function GetString367() As String
            Return "GetString367"
        End Function

        Public Shared Function GetString368() As String
            Return "GetString368"
        End Function

        Public Shared Function GetString369() As String
            Return "GetString369"
        End Function

        Public Shared Function GetString370() As String
            Return "GetString370"
        End Function

        Public Shared Function GetString371() As String
            Return "GetString371"
        End Function

        Public Shared Function GetString372() As String
            Return "GetString372"
        End Function

        Public Shared Function GetString373() As String
            Return "GetString373"
        End Function

        Public Shared Function GetString374() As String
            Return "GetString374"
        End Function

        Public Shared Function GetString375() As String
            Return "GetString375"
        End Function

        Public Shared Function GetString376() As String
            Return "GetString376"
        End Function

        Public Shared Function GetString377() As String
            Return "GetString377"
        End Function

        Public Shared Function GetString378() As String
            Return "GetString378"
        End Function

        Public Shared Function GetString379() As String
            Return "GetString379"
        End Function

        Public Shared Function GetString380() As String
            Return "GetString380"
        End Function

        Public Shared Function GetString381() As String
            Return "GetString381"
        End Function

        Public Shared Function GetString382() As String
            Return "GetString382"
        End Function

        Public Shared Function GetString383() As String
            Return "GetString383"
        End Function

        Public Shared Function GetString384() As String
            Return "GetString384"
        End Function

        Public Shared Function GetString385() As String
            Return "GetString385"
        End Function

        Public Shared Function GetString386() As String
            Return "GetString386"
        End Function

        Public Shared Function GetString387() As String
            Return "GetString387"
        End Function

        Public Shared Function GetString388() As String
            Return "GetString388"
        End Function

        Public Shared Function GetString389() As String
            Return "GetString389"
        End Function

        Public Shared Function GetString390() As String
            Return "GetString390"
        End Function

        Public Shared Function GetString391() As String
            Return "GetString391"
        End Function

        Public Shared Function GetString392() As String
            Return "GetString392"
        End Function

        Public Shared Function GetString393() As String
            Return "GetString393"
        End Function

        Public Shared Function GetString394() As String
            Return "GetString394"
        End Function

        Public Shared Function GetString395() As String
            Return "GetString395"
        End Function

        Public Shared Function GetString396() As String
            Return "GetString396"
        End Function

        Public Shared Function GetString397() As String
            Return "GetString397"
        End Function

        Public Shared Function GetString398() As String
            Return "GetString398"
        End Function

        Public Shared Function GetString399() As String
            Return "GetString399"
        End Function

        Public Shared Function GetString400() As String
            Return "GetString400"
        End Function

        Public Shared Function GetString401() As String
            Return "GetString401"
        End Function

        Public Shared Function GetString402() As String
            Return "GetString402"
        End Function

        Public Shared Function GetString403() As String
            Return "GetString403"
        End Function

        Public Shared Function GetString404() As String
            Return "GetString404"
        End Function

        Public Shared Function GetString405() As String
            Return "GetString405"
        End Function

        Public Shared Function GetString406() As String
            Return "GetString406"
        End Function

        Public Shared Function GetString407() As String
            Return "GetString407"
        End Function

        Public Shared Function GetString408() As String
            Return "GetString408"
        End Function

        Public Shared Function GetString409() As String
            Return "GetString409"
        End Function

        Public Shared Function GetString410() As String
            Return "GetString410"
        End Function

        Public Shared Function GetString411() As String
            Return "GetString411"
        End Function

        Public Shared Function GetString412() As String
            Return "GetString412"
        End Function

        Public Shared Function GetString413() As String
            Return "GetString413"
        End Function

        Public Shared Function GetString414() As String
            Return "GetString414"
        End Function

        Public Shared Function GetString415() As String
            Return "GetString415"
        End Function

        Public Shared Function GetString416() As String
            Return "GetString416"
        End Function

        Public Shared Function GetString417() As String
            Return "GetString417"
        End Function

        Public Shared Function GetString418() As String
            Return "GetString418"
        End Function

        Public Shared Function GetString419() As String
            Return "GetString419"
        End Function

        Public Shared Function GetString420() As String
            Return "GetString420"
        End Function

        Public Shared Function GetString421() As String
            Return "GetString421"
        End Function

        Public Shared Function GetString422() As String
            Return "GetString422"
        End Function

        Public Shared Function GetString423() As String
            Return "GetString423"
        End Function

        Public Shared Function GetString424() As String
            Return "GetString424"
        End Function

        Public Shared Function GetString425() As String
            Return "GetString425"
        End Function

        Public Shared Function GetString426() As String
            Return "GetString426"
        End Function

        Public Shared Function GetString427() As String
            Return "GetString427"
        End Function

        Public Shared Function GetString428() As String
            Return "GetString428"
        End Function

        Public Shared Function GetString429() As String
            Return "GetString429"
        End Function

        Public Shared Function GetString430() As String
            Return "GetString430"
        End Function

        Public Shared Function GetString431() As String
            Return "GetString431"
        End Function

        Public Shared Function GetString432() As String
            Return "GetString432"
        End Function

        Public Shared Function GetString433() As String
            Return "GetString433"
        End Function

        Public Shared Function GetString434() As String
            Return "GetString434"
        End Function

        Public Shared Function GetString435() As String
            Return "GetString435"
        End Function

        Public Shared Function GetString436() As String
            Return "GetString436"
        End Function

        Public Shared Function GetString437() As String
            Return "GetString437"
        End Function

        Public Shared Function GetString438() As String
            Return "GetString438"
        End Function

        Public Shared Function GetString439() As String
            Return "GetString439"
        End Function

        Public Shared Function GetString440() As String
            Return "GetString440"
        End Function

        Public Shared Function GetString441() As String
            Return "GetString441"
        End Function

        Public Shared Function GetString442() As String
            Return "GetString442"
        End Function

        Public Shared Function GetString443() As String
            Return "GetString443"
        End Function

        Public Shared Function GetString444() As String
            Return "GetString444"
        End Function

        Public Shared Function GetString445() As String
            Return "GetString445"
        End Function

        Public Shared Function GetString446() As String
            Return "GetString446"
        End Function

        Public Shared Function GetString447() As String
            Return "GetString447"
        End Function

        Public Shared Function GetString448() As String
            Return "GetString448"
        End Function

        ''' <summary>
        ''' GetString449 is the last GetString member before the sequence jumps to GetString451. The
        ''' entry numbered 450 is reached only through CachedString450 at the end of the class, so a
        ''' caller building a name from a number must treat 450 as a special case.
        ''' </summary>
        Public Shared Function GetString449() As String
            Return "GetString449"
        End Function

        ''' <summary>
        ''' The GetString sequence resumes here at 451 and runs without a break up to 554. Each
        ''' member still returns its own name as a literal, exactly like the members before the
        ''' jump.
        ''' </summary>
        Public Shared Function GetString451() As String
            Return "GetString451"
        End Function

        Public Shared Function GetString452() As String
            Return "GetString452"
        End Function

        Public Shared Function GetString453() As String
            Return "GetString453"
        End Function

        Public Shared Function GetString454() As String
            Return "GetString454"
        End Function

        Public Shared Function GetString455() As String
            Return "GetString455"
        End Function

        Public Shared Function GetString456() As String
            Return "GetString456"
        End Function

        Public Shared Function GetString457() As String
            Return "GetString457"
        End Function

        Public Shared Function GetString458() As String
            Return "GetString458"
        End Function

        Public Shared Function GetString459() As String
            Return "GetString459"
        End Function

        Public Shared Function GetString460() As String
            Return "GetString460"
        End Function

        Public Shared Function GetString461() As String
            Return "GetString461"
        End Function

        Public Shared Function GetString462() As String
            Return "GetString462"
        End Function

        Public Shared Function GetString463() As String
            Return "GetString463"
        End Function

        Public Shared Function GetString464() As String
            Return "GetString464"
        End Function

        Public Shared Function GetString465() As String
            Return "GetString465"
        End Function

        Public Shared Function GetString466() As String
            Return "GetString466"
        End Function

        Public Shared Function GetString467() As String
            Return "GetString467"
        End Function

        Public Shared Function GetString468() As String
            Return "GetString468"
        End Function

        Public Shared Function GetString469() As String
            Return "GetString469"
        End Function

        Public Shared Function GetString470() As String
            Return "GetString470"
        End Function

        Public Shared Function GetString471() As String
            Return "GetString471"
        End Function

        Public Shared Function GetString472() As String
            Return "GetString472"
        End Function

        Public Shared Function GetString473() As String
            Return "GetString473"
        End Function

        Public Shared Function GetString474() As String
            Return "GetString474"
        End Function

        Public Shared Function GetString475() As String
            Return "GetString475"
        End Function

        Public Shared Function GetString476() As String
            Return "GetString476"
        End Function

        Public Shared Function GetString477() As String
            Return "GetString477"
        End Function

        Public Shared Function GetString478() As String
            Return "GetString478"
        End Function

        Public Shared Function GetString479() As String
            Return "GetString479"
        End Function

        Public Shared Function GetString480() As String
            Return "GetString480"
        End Function

        Public Shared Function GetString481() As String
            Return "GetString481"
        End Function

        Public Shared Function GetString482() As String
            Return "GetString482"
        End Function

        Public Shared Function GetString483() As String
            Return "GetString483"
        End Function

        Public Shared Function GetString484() As String
            Return "GetString484"
        End Function

        Public Shared Function GetString485() As String
            Return "GetString485"
        End Function

        Public Shared Function GetString486() As String
            Return "GetString486"
        End Function

        Public Shared Function GetString487() As String
            Return "GetString487"
        End Function

        Public Shared Function GetString488() As String
            Return "GetString488"
        End Function

        Public Shared Function GetString489() As String
            Return "GetString489"
        End Function

        Public Shared Function GetString490() As String
            Return "GetString490"
        End Function

        Public Shared Function GetString491() As String
            Return "GetString491"
        End Function

        Public Shared Function GetString492() As String
            Return "GetString492"
        End Function

        Public Shared Function GetString493() As String
            Return "GetString493"
        End Function

        Public Shared Function GetString494() As String
            Return "GetString494"
        End Function

        Public Shared Function GetString495() As String
            Return "GetString495"
        End Function

        Public Shared Function GetString496() As String
            Return "GetString496"
        End Function

        Public Shared Function GetString497() As String
            Return "GetString497"
        End Function

        Public Shared Function GetString498() As String
            Return "GetString498"
        End Function

        Public Shared Function GetString499() As String
            Return "GetString499"
        End Function

        Public Shared Function GetString500() As String
            Return "GetString500"
        End Function

        Public Shared Function GetString501() As String
            Return "GetString501"
        End Function

        Public Shared Function GetString502() As String
            Return "GetString502"
        End Function

        Public Shared Function GetString503() As String
            Return "GetString503"
        End Function

        Public Shared Function GetString504() As String
            Return "GetString504"
        End Function

        Public Shared Function GetString505() As String
            Return "GetString505"
        End Function

        Public Shared Function GetString506() As String
            Return "GetString506"
        End Function

        Public Shared Function GetString507() As String
            Return "GetString507"
        End Function

        Public Shared Function GetString508() As String
            Return "GetString508"
        End Function

        Public Shared Function GetString509() As String
            Return "GetString509"
        End Function

        Public Shared Function GetString510() As String
            Return "GetString510"
        End Function

        Public Shared Function GetString511() As String
            Return "GetString511"
        End Function

        Public Shared Function GetString512() As String
            Return "GetString512"
        End Function

        Public Shared Function GetString513() As String
            Return "GetString513"
        End Function

        Public Shared Function GetString514() As String
            Return "GetString514"
        End Function

        Public Shared Function GetString515() As String
            Return "GetString515"
        End Function

        Public Shared Function GetString516() As String
            Return "GetString516"
        End Function

        Public Shared Function GetString517() As String
            Return "GetString517"
        End Function

        Public Shared Function GetString518() As String
            Return "GetString518"
        End Function

        Public Shared Function GetString519() As String
            Return "GetString519"
        End Function

        Public Shared Function GetString520() As String
            Return "GetString520"
        End Function

        Public Shared Function GetString521() As String
            Return "GetString521"
        End Function

        Public Shared Function GetString522() As String
            Return "GetString522"
        End Function

        Public Shared Function GetString523() As String
            Return "GetString523"
        End Function

        Public Shared Function GetString524() As String
            Return "GetString524"
        End Function

        Public Shared Function GetString525() As String
            Return "GetString525"
        End Function

        Public Shared Function GetString526() As String
            Return "GetString526"
        End Function

        Public Shared Function GetString527() As String
            Return "GetString527"
        End Function

        Public Shared Function GetString528() As String
            Return "GetString528"
        End Function

        Public Shared Function GetString529() As String
            Return "GetString529"
        End Function

        Public Shared Function GetString530() As String
            Return "GetString530"
        End Function

        Public Shared Function GetString531() As String
            Return "GetString531"
        End Function

        Public Shared Function GetString532() As String
            Return "GetString532"
        End Function

        Public Shared Function GetString533() As String
            Return "GetString533"
        End Function

        Public Shared Function GetString534() As String
            Return "GetString534"
        End Function

        Public Shared Function GetString535() As String
            Return "GetString535"
        End Function

        Public Shared Function GetString536() As String
            Return "GetString536"
        End Function

        Public Shared Function GetString537() As String
            Return "GetString537"
        End Function

        Public Shared Function GetString538() As String
            Return "GetString538"
        End Function

        Public Shared Function GetString539() As String
            Return "GetString539"
        End Function

        Public Shared Function GetString540() As String
            Return "GetString540"
        End Function

        Public Shared Function GetString541() As String
            Return "GetString541"
        End Function

        Public Shared Function GetString542() As String
            Return "GetString542"
        End Function

        Public Shared Function GetString543() As String
            Return "GetString543"
        End Function

        Public Shared Function GetString544() As String
            Return "GetString544"
        End Function

        Public Shared Function GetString545() As String
            Return "GetString545"
        End Function

        Public Shared Function GetString546() As String
            Return "GetString546"
        End Function

        Public Shared Function GetString547() As String
            Return "GetString547"
        End Function

        Public Shared Function GetString548() As String
            Return "GetString548"
        End Function

        Public Shared Function GetString549() As String
            Return "GetString549"
        End Function

        Public Shared Function GetString550() As String
            Return "GetString550"
        End Function

        Public Shared Function GetString551() As String
            Return "GetString551"
        End Function

        Public Shared Function GetString552() As String
            Return "GetString552"
        End Function

        Public Shared Function GetString553() As String
            Return "GetString553"
        End Function

        ''' <summary>
        ''' GetString554 has the highest number in the class. Nothing checks a requested number
        ''' against any range, because numbers only ever appear inside method names, so asking for a
        ''' higher entry fails at compile time rather than at run time.
        ''' </summary>
        Public Shared Function GetString554() As String
            Return "GetString554"
        End Function

        ''' <summary>
        ''' Although the name says Cached, this member keeps no field and does no caching: like
        ''' every other member, it returns a literal on each call, so calling it costs the same as
        ''' calling any GetString member. It is the only way to reach the entry numbered 450. Code
        ''' that looks for a GetString450 will not compile.
        ''' </summary>
        Public Shared Function CachedString450() As String
            Return "CachedString450"
        End Function

    End Class

End Namespace
