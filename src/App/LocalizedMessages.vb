Imports CydeDor
Namespace Global.App
    Friend Module LocalizedMessages
#Region "Resource data table_11_TextArray_DateTime 11xx"

        ''' <summary>
        ''' Built once, in listed order, when the module is first used, so every GetString call runs then
        ''' rather than per lookup. The array holds 149 entries, indices 0 to 148. Any reader
        ''' reaches an entry only by its position, so inserting, removing or reordering an entry
        ''' shifts every later message. The numbers passed to GetString are keys into StringTable, not
        ''' positions in this array. An exception thrown by GetString here surfaces when the module first
        ''' initializes.
        ''' </summary>
        Public Messages() As String = New String() _
        {StringTable.GetString(41798), StringTable.GetString(41809), StringTable.GetString(41834), StringTable.GetString(41849), StringTable.GetString(41860), StringTable.GetString(41871), StringTable.GetString(41880), StringTable.GetString(41893), StringTable.GetString(41908), StringTable.GetString(41917), StringTable.GetString(41928), StringTable.GetString(41943), _
          StringTable.GetString(41956), StringTable.GetString(41967), StringTable.GetString(41974), StringTable.GetString(41981), StringTable.GetString(41988), StringTable.GetString(42001), StringTable.GetString(42010), StringTable.GetString(42023), StringTable.GetString(42044), StringTable.GetString(42067), StringTable.GetString(42074), StringTable.GetString(42097), _
          StringTable.GetString(42110), StringTable.GetString(42131), StringTable.GetString(42154), StringTable.GetString(42169), StringTable.GetString(42186), StringTable.GetString(42197), StringTable.GetString(42216), StringTable.GetString(42229), StringTable.GetString(42242), StringTable.GetString(42261), StringTable.GetString(42286), StringTable.GetString(42295), _
          StringTable.GetString(42306), StringTable.GetString(42315), StringTable.GetString(42336), StringTable.GetString(42349), StringTable.GetString(42360), StringTable.GetString(42379), StringTable.GetString(42388), StringTable.GetString(42397), StringTable.GetString(42406), StringTable.GetString(42417), StringTable.GetString(42438), StringTable.GetString(42471), _
          StringTable.GetString(42506), StringTable.GetString(42519), StringTable.GetString(42532), StringTable.GetString(42549), StringTable.GetString(42584), StringTable.GetString(42605), StringTable.GetString(42622), StringTable.GetString(42641), StringTable.GetString(42652), StringTable.GetString(42679), StringTable.GetString(42692), StringTable.GetString(42701), _
          StringTable.GetString(42716), StringTable.GetString(42729), StringTable.GetString(42756), StringTable.GetString(42773), StringTable.GetString(42786), StringTable.GetString(42817), StringTable.GetString(42832), StringTable.GetString(42849), StringTable.GetString(42872), StringTable.GetString(42881), StringTable.GetString(42900), StringTable.GetString(42915), _
          StringTable.GetString(42926), StringTable.GetString(42939), StringTable.GetString(42958), StringTable.GetString(42977), StringTable.GetString(42988), StringTable.GetString(42999), StringTable.GetString(43014), StringTable.GetString(43037), StringTable.GetString(43056), StringTable.GetString(43065), StringTable.GetString(43084), StringTable.GetString(43111), _
          StringTable.GetString(43122), StringTable.GetString(43145), StringTable.GetString(43156), StringTable.GetString(43167), StringTable.GetString(43182), StringTable.GetString(43195), StringTable.GetString(43214), StringTable.GetString(43235), StringTable.GetString(43258), StringTable.GetString(43291), StringTable.GetString(43324), StringTable.GetString(43353), _
          StringTable.GetString(43372), StringTable.GetString(43389), StringTable.GetString(43402), StringTable.GetString(43431), StringTable.GetString(43448), StringTable.GetString(43461), StringTable.GetString(43474), StringTable.GetString(43489), StringTable.GetString(43500), StringTable.GetString(43527), StringTable.GetString(43540), StringTable.GetString(43557), _
          StringTable.GetString(43578), StringTable.GetString(43591), StringTable.GetString(43614), StringTable.GetString(43627), StringTable.GetString(43644), StringTable.GetString(43653), StringTable.GetString(43664), StringTable.GetString(43675), StringTable.GetString(43692), StringTable.GetString(43705), StringTable.GetString(43730), StringTable.GetString(43757), _
          StringTable.GetString(43776), StringTable.GetString(43785), StringTable.GetString(43804), StringTable.GetString(43823), StringTable.GetString(43842), StringTable.GetString(43863), StringTable.GetString(43884), StringTable.GetString(43891), StringTable.GetString(43914), StringTable.GetString(43935), StringTable.GetString(43952), StringTable.GetString(43965), _
          StringTable.GetString(43976), StringTable.GetString(43991), StringTable.GetString(44010), StringTable.GetString(44031), StringTable.GetString(44040), StringTable.GetString(44075), StringTable.GetString(44098), StringTable.GetString(44121), StringTable.GetString(44140), StringTable.GetString(44169), StringTable.GetString(44198), StringTable.GetString(44215), _
          StringTable.GetString(44226), StringTable.GetString(44251), StringTable.GetString(44262), StringTable.GetString(44271), StringTable.GetString(44288)}

#End Region
    End Module
End Namespace
