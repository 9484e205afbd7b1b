Imports CydeDor
Namespace Global.App
    ''' <summary>
    ''' Holds one shared table of message strings for the rest of the assembly, filled by resolving
    ''' numeric keys through StringTable.gv. The module has no methods of its own, so callers read
    ''' Messages directly by index and get whatever text gv returned for that slot. The keys rise
    ''' from slot to slot but are not evenly spaced, so a slot's key cannot be worked out from its
    ''' index. Messages is a writable public field in shared module state: replacing an element or
    ''' the whole array changes what every later reader sees.
    ''' </summary>
    Friend Module LocalizedMessages
#Region "Resource data table_11_TextArray_DateTime 11xx"

        ''' <summary>
        ''' Built once, in listed order, when the module is first used, so every gv call runs then
        ''' rather than per lookup. The array holds 149 entries, indices 0 to 148. Any reader
        ''' reaches an entry only by its position, so inserting, removing or reordering an entry
        ''' shifts every later message. The numbers passed to gv are keys into StringTable, not
        ''' positions in this array. An exception thrown by gv here surfaces when the module first
        ''' initializes.
        ''' </summary>
        Public Messages() As String = New String() _
        {StringTable.gv(41798), StringTable.gv(41809), StringTable.gv(41834), StringTable.gv(41849), StringTable.gv(41860), StringTable.gv(41871), StringTable.gv(41880), StringTable.gv(41893), StringTable.gv(41908), StringTable.gv(41917), StringTable.gv(41928), StringTable.gv(41943), _
          StringTable.gv(41956), StringTable.gv(41967), StringTable.gv(41974), StringTable.gv(41981), StringTable.gv(41988), StringTable.gv(42001), StringTable.gv(42010), StringTable.gv(42023), StringTable.gv(42044), StringTable.gv(42067), StringTable.gv(42074), StringTable.gv(42097), _
          StringTable.gv(42110), StringTable.gv(42131), StringTable.gv(42154), StringTable.gv(42169), StringTable.gv(42186), StringTable.gv(42197), StringTable.gv(42216), StringTable.gv(42229), StringTable.gv(42242), StringTable.gv(42261), StringTable.gv(42286), StringTable.gv(42295), _
          StringTable.gv(42306), StringTable.gv(42315), StringTable.gv(42336), StringTable.gv(42349), StringTable.gv(42360), StringTable.gv(42379), StringTable.gv(42388), StringTable.gv(42397), StringTable.gv(42406), StringTable.gv(42417), StringTable.gv(42438), StringTable.gv(42471), _
          StringTable.gv(42506), StringTable.gv(42519), StringTable.gv(42532), StringTable.gv(42549), StringTable.gv(42584), StringTable.gv(42605), StringTable.gv(42622), StringTable.gv(42641), StringTable.gv(42652), StringTable.gv(42679), StringTable.gv(42692), StringTable.gv(42701), _
          StringTable.gv(42716), StringTable.gv(42729), StringTable.gv(42756), StringTable.gv(42773), StringTable.gv(42786), StringTable.gv(42817), StringTable.gv(42832), StringTable.gv(42849), StringTable.gv(42872), StringTable.gv(42881), StringTable.gv(42900), StringTable.gv(42915), _
          StringTable.gv(42926), StringTable.gv(42939), StringTable.gv(42958), StringTable.gv(42977), StringTable.gv(42988), StringTable.gv(42999), StringTable.gv(43014), StringTable.gv(43037), StringTable.gv(43056), StringTable.gv(43065), StringTable.gv(43084), StringTable.gv(43111), _
          StringTable.gv(43122), StringTable.gv(43145), StringTable.gv(43156), StringTable.gv(43167), StringTable.gv(43182), StringTable.gv(43195), StringTable.gv(43214), StringTable.gv(43235), StringTable.gv(43258), StringTable.gv(43291), StringTable.gv(43324), StringTable.gv(43353), _
          StringTable.gv(43372), StringTable.gv(43389), StringTable.gv(43402), StringTable.gv(43431), StringTable.gv(43448), StringTable.gv(43461), StringTable.gv(43474), StringTable.gv(43489), StringTable.gv(43500), StringTable.gv(43527), StringTable.gv(43540), StringTable.gv(43557), _
          StringTable.gv(43578), StringTable.gv(43591), StringTable.gv(43614), StringTable.gv(43627), StringTable.gv(43644), StringTable.gv(43653), StringTable.gv(43664), StringTable.gv(43675), StringTable.gv(43692), StringTable.gv(43705), StringTable.gv(43730), StringTable.gv(43757), _
          StringTable.gv(43776), StringTable.gv(43785), StringTable.gv(43804), StringTable.gv(43823), StringTable.gv(43842), StringTable.gv(43863), StringTable.gv(43884), StringTable.gv(43891), StringTable.gv(43914), StringTable.gv(43935), StringTable.gv(43952), StringTable.gv(43965), _
          StringTable.gv(43976), StringTable.gv(43991), StringTable.gv(44010), StringTable.gv(44031), StringTable.gv(44040), StringTable.gv(44075), StringTable.gv(44098), StringTable.gv(44121), StringTable.gv(44140), StringTable.gv(44169), StringTable.gv(44198), StringTable.gv(44215), _
          StringTable.gv(44226), StringTable.gv(44251), StringTable.gv(44262), StringTable.gv(44271), StringTable.gv(44288)}

#End Region
    End Module
End Namespace
