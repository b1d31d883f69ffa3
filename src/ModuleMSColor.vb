Imports System.Drawing

''' <summary>
''' Simulates how colors appear with three kinds of color-vision deficiency, one lookup table
''' per kind. A color is located in a 6×6×6 grid whose points are 51 apart on each channel, and
''' the eight surrounding table entries are blended by distance. All state is shared
''' module-level fields, so every conversion goes through the same scratch variables.
''' </summary>
Module ModuleMSColor
    ''' <summary>
    ''' Grid indices of the last input, each 0 to 5: the channel value divided by 51 and
    ''' floored. An index i stands for channel value 51*i, so index 5 is 255.
    ''' </summary>
    Private r51 As Short
    ''' <summary>
    ''' calcMid reads g51 only in the green stage, where inputColor.G − g51 × 51 gives the green
    ''' offset 0 to 50. r51 feeds the red stage and b51 the blue stage in the same way.
    ''' </summary>
    Private g51 As Short
    ''' <summary>
    ''' Nothing resets these three between calls. calcMid therefore depends on the same call having
    ''' set them just before it loaded the corners. A conversion that returns from its cache leaves
    ''' them describing whatever input was last computed, in whichever table.
    ''' </summary>
    Private b51 As Short
    ''' <summary>
    ''' The eight table entries at the corners of the grid cell around the input, one step up or
    ''' not on each axis. calcMid reads these fields rather than taking parameters, so all eight
    ''' must come from one table and one input before it is called.
    ''' </summary>
    Private r1g1b1 As Color
    ''' <summary>
    ''' Each name reads as one step per channel: digit 1 means the lower grid index on that channel
    ''' and digit 2 means index + 1. So r1g1b2 is (r51, g51, b51 + 1) and r2g2b2 is (r51 + 1, g51 +
    ''' 1, b51 + 1).
    ''' </summary>
    Private r1g1b2 As Color
    Private r1g2b1 As Color
    Private r1g2b2 As Color
    ''' <summary>
    ''' The four r2 corners reach the result only through r2 and the final red blend. When the input
    ''' red is a multiple of 51 the red weight is zero, so they are loaded but cannot change the
    ''' result.
    ''' </summary>
    Private r2g1b1 As Color
    Private r2g1b2 As Color
    Private r2g2b1 As Color
    ''' <summary>
    ''' For input (255, 255, 255) this corner is slot (6, 6, 6), unset on all three axes. All three
    ''' offsets are zero for that input, so its value never shows in the result.
    ''' </summary>
    Private r2g2b2 As Color
    ''' <summary>
    ''' Partial blends inside calcMid: first along blue, then green. Each is stored as a Color,
    ''' so every stage is rounded to whole channel values before the next stage uses it.
    ''' </summary>
    Private r1g1 As Color
    ''' <summary>
    ''' r1g2 blends along blue at the lower red index and the upper green index. r2g1 and r2g2 are
    ''' the matching pair at the upper red index, and all four use the same blue weight.
    ''' </summary>
    Private r1g2 As Color
    Private r2g1 As Color
    Private r2g2 As Color
    ''' <summary>
    ''' r1 merges r1g1 and r1g2 along green at the lower red index, and r2 merges r2g1 and r2g2 at
    ''' the upper one. Only these two reach the red stage.
    ''' </summary>
    Private r1 As Color
    ''' <summary>
    ''' Being Private, these partial blends are visible only inside the module, and only calcMid
    ''' writes or reads them. Their values after it returns are leftovers of the last conversion.
    ''' </summary>
    Private r2 As Color

    ''' <summary>
    ''' One remembered input and result per table, so alternating between the three conversions
    ''' does not evict the others' entries. Only the single most recent input per table is kept.
    ''' The inputs stay without a value until the first conversion, so none matches before then.
    ''' </summary>
    Private prevColor1 As Color?
    ''' <summary>
    ''' prevColor2 and prevColor3 follow the same rule as prevColor1. Each is paired with the result
    ''' field of the same number, and both are written only by the conversion function of that
    ''' number.
    ''' </summary>
    Private prevColor2 As Color?
    Private prevColor3 As Color?
    ''' <summary>
    ''' prevResult1 starts as the default Color. It is read only after prevColor1.Equals succeeds,
    ''' which cannot happen before the first MsRGB2RGB_1 call has stored both fields.
    ''' </summary>
    Private prevResult1 As Color
    Private prevResult2 As Color
    Private prevResult3 As Color
    ''' <summary>
    ''' Declared with upper bound 6, so each axis has seven slots, 0 to 6, while
    ''' SetupMSColorTable fills only 0 to 5. Slot 6 is needed because a channel of 255 gives
    ''' index 5 and the lookup also reads index + 1. Its content never changes a result, because
    ''' that corner gets weight zero (see calcMid). With an upper bound of 5, any input channel
    ''' of 255 would throw IndexOutOfRangeException.
    ''' </summary>
    Private transTable1(6, 6, 6) As Color
    ''' <summary>
    ''' transTable2 and transTable3 have the same 7 × 7 × 7 shape, 343 slots each, of which
    ''' SetupMSColorTable fills 216.
    ''' </summary>
    Private transTable2(6, 6, 6) As Color
    Private transTable3(6, 6, 6) As Color

    ''' <summary>
    ''' Converts a color through the first table. Alpha of the input is ignored for the lookup
    ''' and the result always has alpha 255. Requires SetupMSColorTable to have run; otherwise
    ''' the corners hold default entries.
    ''' </summary>
    Public Function MsRGB2RGB_1(ByVal inputColor As Color) As Color
        ' Color.Equals compares the stored name and state as well as the ARGB value. So
        ' Color.Red and Color.FromArgb(255, 255, 0, 0) count as different inputs here; each
        ' gets its own lookup but the same result. The cache is never cleared, including by
        ' SetupMSColorTable, so a result computed before the tables were filled would be
        ' returned again for the same input.
        If prevColor1.Equals(inputColor) Then Return prevResult1
        ' Byte channels widen to Short, giving indices 0 to 5. For example, R = 100 gives 1,
        ' and R = 255 gives 5.
        r51 = floor51(inputColor.R)
        ' All three indices must be set before the eight loads below, which use them as array
        ' subscripts. They must also stay unchanged until calcMid finishes, because calcMid reads
        ' them again to compute the offsets.
        g51 = floor51(inputColor.G)
        b51 = floor51(inputColor.B)
        ' Indices plus one reach at most 6, which stays inside the declared bounds.
        r1g1b1 = transTable1(r51, g51, b51)
        ' Index sums such as b51 + 1 are computed in Short, so the highest subscript is 6. The
        ' first four loads keep red at r51 and the last four step it to r51 + 1.
        r1g1b2 = transTable1(r51, g51, b51 + 1)
        r1g2b1 = transTable1(r51, g51 + 1, b51)
        r1g2b2 = transTable1(r51, g51 + 1, b51 + 1)
        ' From here red steps up. With input red 255, r51 is 5, so these four reads land in red
        ' slot 6.
        r2g1b1 = transTable1(r51 + 1, g51, b51)
        r2g1b2 = transTable1(r51 + 1, g51, b51 + 1)
        r2g2b1 = transTable1(r51 + 1, g51 + 1, b51)
        r2g2b2 = transTable1(r51 + 1, g51 + 1, b51 + 1)
        ' Both cache fields are written only after the blend returns.
        prevResult1 = calcMid(inputColor)
        ' Storing the input after the result keeps the pair consistent: prevColor1 never names
        ' an input whose result is not in prevResult1.
        prevColor1 = inputColor
        ' On a later call with an equal input, the function returns at its first statement and
        ' skips the index, corner and calcMid steps, so none of the shared scratch fields change
        ' on a cache hit.
        Return prevResult1
    End Function

    ''' <summary>
    ''' Same steps as MsRGB2RGB_1 but reads transTable2 and its own cache pair. Changes to the
    ''' lookup or caching rules need to be made in all three functions alike.
    ''' </summary>
    Public Function MsRGB2RGB_2(ByVal inputColor As Color) As Color
        ' Two back-to-back calls with Color.FromArgb(255, 0, 0, 128) compute once. The second call
        ' compares equal and returns prevResult2 without reading transTable2.
        If prevColor2.Equals(inputColor) Then Return prevResult2
        ' Worked example with input (0, 0, 128): b51 = 2 and the blue offset is 128 − 102 = 26,
        ' while the red and green indices and offsets are 0. The blue stage blends transTable2(0,
        ' 0, 2) = (0, 65, 104) toward transTable2(0, 0, 3) = (0, 94, 151), so G = 65 + 29 × 26/51
        ' ≈ 79.8 → 80 and B = 104 + 47 × 26/51 ≈ 128.0 → 128. The green and red weights are zero,
        ' so the result is (0, 80, 128).
        r51 = floor51(inputColor.R)
        ' Green and blue go through the same floor51 as red. Each Byte channel widens to Short on
        ' the way in, and flooring a non-negative value cannot give a negative index.
        g51 = floor51(inputColor.G)
        b51 = floor51(inputColor.B)
        ' The corner layout and order match MsRGB2RGB_1 exactly. Only the table name differs,
        ' which is what lets one calcMid serve all three functions.
        r1g1b1 = transTable2(r51, g51, b51)
        r1g1b2 = transTable2(r51, g51, b51 + 1)
        r1g2b1 = transTable2(r51, g51 + 1, b51)
        r1g2b2 = transTable2(r51, g51 + 1, b51 + 1)
        r2g1b1 = transTable2(r51 + 1, g51, b51)
        r2g1b2 = transTable2(r51 + 1, g51, b51 + 1)
        r2g2b1 = transTable2(r51 + 1, g51 + 1, b51)
        r2g2b2 = transTable2(r51 + 1, g51 + 1, b51 + 1)
        ' calcMid blends whatever corners were loaded last. Here they have just come from
        ' transTable2, so a result cannot mix entries of two tables as long as the loads and this
        ' call stay together.
        prevResult2 = calcMid(inputColor)
        ' Only this function writes prevColor2, so calls to MsRGB2RGB_1 or MsRGB2RGB_3 between two
        ' calls here leave this cache entry in place.
        prevColor2 = inputColor
        Return prevResult2
    End Function

    ''' <summary>
    ''' Same steps as MsRGB2RGB_1 but reads transTable3 and its own cache pair.
    ''' </summary>
    Public Function MsRGB2RGB_3(ByVal inputColor As Color) As Color
        ' Example: input (255, 0, 0) gives indices (5, 0, 0) with every offset zero. The result is
        ' therefore transTable3(5, 0, 0) = (254, 28, 0) unchanged, even though the red-up corners
        ' are read from slot 6.
        If prevColor3.Equals(inputColor) Then Return prevResult3
        ' Worked blend with input (25, 0, 0): r51 = 0 and the red offset is 25. The blue and green
        ' offsets are zero, so r1 = transTable3(0, 0, 0) = (0, 0, 0) and r2 = transTable3(1, 0, 0)
        ' = (51, 6, 0). The red stage gives R = 51 × 25/51 = 25 and G = 6 × 25/51 ≈ 2.9 → 3, so
        ' the result is (25, 3, 0).
        r51 = floor51(inputColor.R)
        ' The indices come out the same as in the other two functions; only the table they index
        ' differs.
        g51 = floor51(inputColor.G)
        b51 = floor51(inputColor.B)
        r1g1b1 = transTable3(r51, g51, b51)
        r1g1b2 = transTable3(r51, g51, b51 + 1)
        r1g2b1 = transTable3(r51, g51 + 1, b51)
        r1g2b2 = transTable3(r51, g51 + 1, b51 + 1)
        r2g1b1 = transTable3(r51 + 1, g51, b51)
        r2g1b2 = transTable3(r51 + 1, g51, b51 + 1)
        r2g2b1 = transTable3(r51 + 1, g51 + 1, b51)
        r2g2b2 = transTable3(r51 + 1, g51 + 1, b51 + 1)
        prevResult3 = calcMid(inputColor)
        prevColor3 = inputColor
        Return prevResult3
    End Function


    ''' <summary>
    ''' Walks every 24-bit input, 256 × 256 × 256 = 16,777,216 combinations, and for each one loads
    ''' the eight transTable1 corners into the shared fields the way MsRGB2RGB_1 does. It never
    ''' calls calcMid and never writes prevColor1 or prevResult1. The corners it leaves behind do
    ''' not affect later conversions, because each MsRGB2RGB_* call sets r51, g51, b51 and all eight
    ''' corners again before calling calcMid.
    ''' </summary>
    Public Function Initialize_1()
        ' The counters are Short so they can hold 256, the value each For loop reaches when it
        ' stops. Blue runs fastest, then green, then red.
        For r8 As Short = 0 To 255
            For g8 As Short = 0 To 255
                For b8 As Short = 0 To 255
                    ' Same index rule as in the conversions: each counter from 0 to 255 floors to
                    ' 0 to 5, and a counter of 255 again sends the + 1 reads below to slot 6.
                    r51 = floor51(r8)
                    g51 = floor51(g8)
                    b51 = floor51(b8)
                    ' These loads overwrite the corner fields on every pass. When the loops end,
                    ' the fields hold the cell for (255, 255, 255), that is, the eight transTable1
                    ' slots with each index 5 or 6. r51, g51 and b51 are left at 5.
                    r1g1b1 = transTable1(r51, g51, b51)
                    r1g1b2 = transTable1(r51, g51, b51 + 1)
                    r1g2b1 = transTable1(r51, g51 + 1, b51)
                    r1g2b2 = transTable1(r51, g51 + 1, b51 + 1)
                    r2g1b1 = transTable1(r51 + 1, g51, b51)
                    r2g1b2 = transTable1(r51 + 1, g51, b51 + 1)
                    r2g2b1 = transTable1(r51 + 1, g51 + 1, b51)
                    r2g2b2 = transTable1(r51 + 1, g51 + 1, b51 + 1)
                    Color.FromArgb(255, r8, g8, b8)
                Next
            Next
        Next
    End Function
    ''' <summary>
    ''' Trilinear blend of the eight corners loaded by the caller, using r51, g51 and b51 to
    ''' find the offset inside the cell. The order is blue first, then green, then red. Because
    ''' each stage is rounded to bytes, changing the order can shift results by a unit. Each
    ''' offset, such as inputColor.B - b51 * 51, is 0 to 50, so each weight offset / 51 lies in
    ''' [0, 1). Blending two values in 0..255 with such a weight stays in 0..255, so FromArgb
    ''' does not throw. The "/" operator yields a Double. Its implicit conversion to Integer
    ''' rounds to nearest, with halves to even. Worked example with the first table and input
    ''' (100, 0, 0): indices are (1, 0, 0), and the blue and green offsets are 0, so r1 = (30,
    ''' 27, 8) and r2 = (60, 54, 15). The red weight is 49/51. That gives R = 30 + 30*49/51 ≈
    ''' 58.8 → 59, G = 27 + 27*49/51 ≈ 52.9 → 53, B = 8 + 7*49/51 ≈ 14.7 → 15. The result is
    ''' (59, 53, 15). On a grid point every weight is 0, so the table entry comes back
    ''' unchanged: (51, 0, 0) gives (30, 27, 8).
    ''' </summary>
    Private Function calcMid(ByVal inputColor As Color) As Color
        ' CInt widens the first operand so the difference can go negative when a channel falls
        ' between corners, for example 27 to 0 gives −27. Without it, Byte − Byte stays a Byte
        ' and a falling channel would overflow at run time. When the input blue is 255, b51 is
        ' 5 and the offset is 0. The unfilled index-6 corner is then multiplied by zero and
        ' drops out.
        r1g1 = Color.FromArgb(255, r1g1b1.R + (CInt(r1g1b2.R) - r1g1b1.R) * (inputColor.B - b51 * 51) / 51, _
                              r1g1b1.G + (CInt(r1g1b2.G) - r1g1b1.G) * (inputColor.B - b51 * 51) / 51, _
                              r1g1b1.B + (CInt(r1g1b2.B) - r1g1b1.B) * (inputColor.B - b51 * 51) / 51)
        ' Worked blue-stage case with the first table and input (0, 0, 25): b51 is 0 and the
        ' weight is 25/51. r1g1 blends transTable1(0, 0, 0) = (0, 0, 0) toward transTable1(0, 0,
        ' 1) = (0, 35, 70), giving G = 35 × 25/51 ≈ 17.2 → 17 and B = 70 × 25/51 ≈ 34.3 → 34. The
        ' green and red offsets are 0, so (0, 17, 34) passes unchanged to the result.
        r1g2 = Color.FromArgb(255, r1g2b1.R + (CInt(r1g2b2.R) - r1g2b1.R) * (inputColor.B - b51 * 51) / 51, _
                              r1g2b1.G + (CInt(r1g2b2.G) - r1g2b1.G) * (inputColor.B - b51 * 51) / 51, _
                              r1g2b1.B + (CInt(r1g2b2.B) - r1g2b1.B) * (inputColor.B - b51 * 51) / 51)
        ' Every quotient here has 51, an odd number, as its divisor, so a whole base plus a
        ' multiple of 1/51 is never exactly a half. The half-to-even rule of the Integer
        ' conversion therefore never comes into play, and each value goes to the nearer whole
        ' number. For example, 1250/51 ≈ 24.51 rounds up and 475/51 ≈ 9.31 rounds down.
        r2g1 = Color.FromArgb(255, r2g1b1.R + (CInt(r2g1b2.R) - r2g1b1.R) * (inputColor.B - b51 * 51) / 51, _
                              r2g1b1.G + (CInt(r2g1b2.G) - r2g1b1.G) * (inputColor.B - b51 * 51) / 51, _
                              r2g1b1.B + (CInt(r2g1b2.B) - r2g1b1.B) * (inputColor.B - b51 * 51) / 51)
        ' For input (255, 255, 255) the two corners blended here are slots (6, 6, 5) and (6, 6,
        ' 6), both unset, and r2g2 then reaches the result only through zero weights.
        r2g2 = Color.FromArgb(255, r2g2b1.R + (CInt(r2g2b2.R) - r2g2b1.R) * (inputColor.B - b51 * 51) / 51, _
                              r2g2b1.G + (CInt(r2g2b2.G) - r2g2b1.G) * (inputColor.B - b51 * 51) / 51, _
                              r2g2b1.B + (CInt(r2g2b2.B) - r2g2b1.B) * (inputColor.B - b51 * 51) / 51)
        ' Blends along green between the two blue-blended rows. The weight is (G − 51*g51)/51.
        ' For example, G = 200 gives g51 = 3 and a weight of 47/51.
        r1 = Color.FromArgb(255, r1g1.R + (CInt(r1g2.R) - r1g1.R) * (inputColor.G - g51 * 51) / 51, _
                              r1g1.G + (CInt(r1g2.G) - r1g1.G) * (inputColor.G - g51 * 51) / 51, _
                              r1g1.B + (CInt(r1g2.B) - r1g1.B) * (inputColor.G - g51 * 51) / 51)
        ' Worked green-stage case with the first table and input (0, 76, 0): g51 is 1 and the
        ' green offset is 25. With a blue offset of 0, r1g1 = transTable1(0, 1, 0) = (49, 44, 0)
        ' and r1g2 = transTable1(0, 2, 0) = (99, 88, 0). Then r1 = (49 + 50 × 25/51, 44 + 44 ×
        ' 25/51, 0) ≈ (73.5, 65.6, 0) → (74, 66, 0). The red offset is 0, so that is the result,
        ' and r2, although computed, drops out.
        r2 = Color.FromArgb(255, r2g1.R + (CInt(r2g2.R) - r2g1.R) * (inputColor.G - g51 * 51) / 51, _
                              r2g1.G + (CInt(r2g2.G) - r2g1.G) * (inputColor.G - g51 * 51) / 51, _
                              r2g1.B + (CInt(r2g2.B) - r2g1.B) * (inputColor.G - g51 * 51) / 51)
        ' Final blend along red. Alpha is forced to 255 whatever the input alpha was.
        Return Color.FromArgb(255, r1.R + (CInt(r2.R) - r1.R) * (inputColor.R - r51 * 51) / 51, _
                              r1.G + (CInt(r2.G) - r1.G) * (inputColor.R - r51 * 51) / 51, _
                              r1.B + (CInt(r2.B) - r1.B) * (inputColor.R - r51 * 51) / 51)
    End Function

    ''' <summary>
    ''' Snaps each channel to the nearest of 0, 51, 102, 153, 204, 255. These six levels give
    ''' the 216 web-safe colors. Alpha is dropped and set to 255.
    ''' </summary>
    Public Function aroundColor(ByVal inputColor As Color) As Color
        ' Example: (100, 200, 30) with any alpha becomes (102, 204, 51) with alpha 255. Every
        ' output channel is a multiple of 51, so passing the result to any MsRGB2RGB_* function
        ' gives zero offsets and returns a table entry unblended.
        Return Color.FromArgb(255, aroundColor2(inputColor.R), aroundColor2(inputColor.G), _
                              aroundColor2(inputColor.B))
    End Function

    ''' <summary>
    ''' Rounds one channel to the nearest multiple of 51. Because 51 is odd, no input falls
    ''' exactly halfway between two levels, so there is no tie rule. Channel values 0 to 25 give
    ''' 0, 26 to 76 give 51, and 230 to 255 give 255.
    ''' </summary>
    Private Function aroundColor2(ByVal channel As Short) As Short
        ' Adding half a step (25) before flooring turns the floor into rounding. The largest
        ' sum, 255 + 25 = 280, fits a Short.
        channel += 25
        ' For example, 200 + 25 = 225, 225 / 51 ≈ 4.41, which floors to 4, and 4 × 51 gives
        ' 204. For 255, 280 / 51 ≈ 5.49 floors to 5, which gives 255, so the top level is
        ' reached.
        channel = Math.Floor(channel / 51)
        ' The largest floor is 5, so the product is at most 255 and fits a channel. The smallest
        ' is 0, for inputs 0 to 25.
        channel *= 51
        ' The returned Short is at most 255. aroundColor passes three of these to FromArgb, whose
        ' parameters are Integer, so they widen without loss.
        Return channel
    End Function

    ''' <summary>
    ''' Grid index for a channel value: floor(value / 51). For non-negative input this equals
    ''' integer division. Inputs 0 to 255 give 0 to 5, for example 50 → 0, 51 → 1, 254 → 4, 255
    ''' → 5.
    ''' </summary>
    Private Function floor51(ByVal channel As Short) As Short
        ' Math.Floor returns a Double that is already whole, so storing it into the Short changes
        ' nothing. There is no + 25 here, so this floors where aroundColor2 rounds: 77 gives index
        ' 1, standing for 51, while aroundColor2(77) gives 102.
        channel = Math.Floor(channel / 51)
        ' Callers in this module use the result both as an array subscript and, multiplied by 51,
        ' as the grid value subtracted from the channel to get the offset.
        Return channel
    End Function

    ''' <summary>
    ''' Fills indices 0 to 5 on every axis of the three tables, 216 entries each. Index 6 is
    ''' left unset. Must run before the first MsRGB2RGB_* call; the remembered results are not
    ''' reset here. Calling it again just rewrites the same values.
    ''' </summary>
    Public Sub SetupMSColorTable()
        ' Entry (i, j, k) is the simulated color for input (51*i, 51*j, 51*k). Entries run
        ' with the red index changing fastest, then blue, then green, which matters when
        ' looking for a point to edit. A grid point left unset keeps the default value and
        ' would be blended into every input in the cells around it. A repeated assignment
        ' silently replaces the earlier one. Every entry uses alpha 255, and all three tables
        ' map (0, 0, 0) to black.
        transTable1(0, 0, 0) = Color.FromArgb(255, 0, 0, 0)
        ' Red-axis entries with green and blue at 0. Inputs (51, 0, 0) to (255, 0, 0) in steps of
        ' 51 return these entries exactly through MsRGB2RGB_1. Any red in between is blended from
        ' the two neighbours, as in the (100, 0, 0) example at calcMid.
        transTable1(1, 0, 0) = Color.FromArgb(255, 30, 27, 8)
        transTable1(2, 0, 0) = Color.FromArgb(255, 60, 54, 15)
        transTable1(3, 0, 0) = Color.FromArgb(255, 90, 81, 23)
        transTable1(4, 0, 0) = Color.FromArgb(255, 120, 108, 30)
        ' Pure red (255, 0, 0) returns this entry, (150, 135, 38), unchanged. Editing it can
        ' change every MsRGB2RGB_1 result with red above 204 and green and blue below 51, since
        ' this point is a corner of every such cell.
        transTable1(5, 0, 0) = Color.FromArgb(255, 150, 135, 38)
        transTable1(0, 0, 1) = Color.FromArgb(255, 0, 35, 70)
        transTable1(1, 0, 1) = Color.FromArgb(255, 0, 36, 72)
        transTable1(2, 0, 1) = Color.FromArgb(255, 50, 55, 72)
        transTable1(3, 0, 1) = Color.FromArgb(255, 85, 81, 74)
        transTable1(4, 0, 1) = Color.FromArgb(255, 116, 108, 76)
        transTable1(5, 0, 1) = Color.FromArgb(255, 147, 135, 78)
        transTable1(0, 0, 2) = Color.FromArgb(255, 0, 68, 135)
        transTable1(1, 0, 2) = Color.FromArgb(255, 0, 70, 139)
        transTable1(2, 0, 2) = Color.FromArgb(255, 0, 71, 142)
        transTable1(3, 0, 2) = Color.FromArgb(255, 57, 83, 143)
        transTable1(4, 0, 2) = Color.FromArgb(255, 100, 109, 144)
        transTable1(5, 0, 2) = Color.FromArgb(255, 136, 136, 146)
        transTable1(0, 0, 3) = Color.FromArgb(255, 0, 96, 193)
        transTable1(1, 0, 3) = Color.FromArgb(255, 0, 98, 196)
        transTable1(2, 0, 3) = Color.FromArgb(255, 0, 101, 202)
        transTable1(3, 0, 3) = Color.FromArgb(255, 0, 103, 208)
        transTable1(4, 0, 3) = Color.FromArgb(255, 53, 111, 213)
        transTable1(5, 0, 3) = Color.FromArgb(255, 110, 137, 215)
        transTable1(0, 0, 4) = Color.FromArgb(255, 0, 120, 240)
        transTable1(1, 0, 4) = Color.FromArgb(255, 0, 121, 242)
        transTable1(2, 0, 4) = Color.FromArgb(255, 0, 124, 248)
        ' This is the first entry with a channel at 255. FromArgb throws ArgumentException for any
        ' argument outside 0 to 255, so an entry edited above 255 would make SetupMSColorTable
        ' fail at that assignment and leave all later entries unset.
        transTable1(3, 0, 4) = Color.FromArgb(255, 39, 130, 255)
        transTable1(4, 0, 4) = Color.FromArgb(255, 93, 145, 255)
        transTable1(5, 0, 4) = Color.FromArgb(255, 123, 160, 255)
        transTable1(0, 0, 5) = Color.FromArgb(255, 113, 156, 255)
        transTable1(1, 0, 5) = Color.FromArgb(255, 115, 157, 255)
        transTable1(2, 0, 5) = Color.FromArgb(255, 122, 161, 255)
        transTable1(3, 0, 5) = Color.FromArgb(255, 131, 166, 255)
        transTable1(4, 0, 5) = Color.FromArgb(255, 140, 171, 255)
        ' transTable1(5, 0, 5) here and transTable1(5, 1, 5) at the end of the next block are both
        ' (150, 177, 255). For red 255 and blue 255, the green blend between 0 and 51 therefore
        ' leaves the result unchanged.
        transTable1(5, 0, 5) = Color.FromArgb(255, 150, 177, 255)

        ' Green index 1 (input green 51) begins here.
        transTable1(0, 1, 0) = Color.FromArgb(255, 49, 44, 0)
        transTable1(1, 1, 0) = Color.FromArgb(255, 55, 50, 0)
        transTable1(2, 1, 0) = Color.FromArgb(255, 74, 66, 11)
        transTable1(3, 1, 0) = Color.FromArgb(255, 99, 89, 19)
        transTable1(4, 1, 0) = Color.FromArgb(255, 126, 113, 27)
        transTable1(5, 1, 0) = Color.FromArgb(255, 154, 139, 35)
        transTable1(0, 1, 1) = Color.FromArgb(255, 46, 46, 48)
        ' The gray input (51, 51, 51) returns this entry, (52, 51, 51), through MsRGB2RGB_1.
        transTable1(1, 1, 1) = Color.FromArgb(255, 52, 51, 51)
        transTable1(2, 1, 1) = Color.FromArgb(255, 70, 67, 58)
        transTable1(3, 1, 1) = Color.FromArgb(255, 95, 89, 65)
        transTable1(4, 1, 1) = Color.FromArgb(255, 123, 113, 70)
        transTable1(5, 1, 1) = Color.FromArgb(255, 152, 139, 74)
        transTable1(0, 1, 2) = Color.FromArgb(255, 13, 51, 102)
        transTable1(1, 1, 2) = Color.FromArgb(255, 25, 55, 106)
        transTable1(2, 1, 2) = Color.FromArgb(255, 50, 70, 118)
        transTable1(3, 1, 2) = Color.FromArgb(255, 80, 91, 128)
        transTable1(4, 1, 2) = Color.FromArgb(255, 112, 115, 135)
        transTable1(5, 1, 2) = Color.FromArgb(255, 143, 140, 139)
        transTable1(0, 1, 3) = Color.FromArgb(255, 0, 83, 166)
        transTable1(1, 1, 3) = Color.FromArgb(255, 0, 84, 170)
        transTable1(2, 1, 3) = Color.FromArgb(255, 0, 89, 180)
        transTable1(3, 1, 3) = Color.FromArgb(255, 0, 94, 191)
        transTable1(4, 1, 3) = Color.FromArgb(255, 82, 117, 200)
        transTable1(5, 1, 3) = Color.FromArgb(255, 122, 142, 206)
        transTable1(0, 1, 4) = Color.FromArgb(255, 0, 111, 222)
        transTable1(1, 1, 4) = Color.FromArgb(255, 0, 112, 225)
        transTable1(2, 1, 4) = Color.FromArgb(255, 0, 116, 234)
        transTable1(3, 1, 4) = Color.FromArgb(255, 0, 122, 246)
        transTable1(4, 1, 4) = Color.FromArgb(255, 67, 135, 255)
        transTable1(5, 1, 4) = Color.FromArgb(255, 119, 157, 255)
        transTable1(0, 1, 5) = Color.FromArgb(255, 91, 145, 255)
        transTable1(1, 1, 5) = Color.FromArgb(255, 96, 148, 255)
        transTable1(2, 1, 5) = Color.FromArgb(255, 110, 154, 255)
        transTable1(3, 1, 5) = Color.FromArgb(255, 125, 162, 255)
        transTable1(4, 1, 5) = Color.FromArgb(255, 138, 170, 255)
        transTable1(5, 1, 5) = Color.FromArgb(255, 150, 177, 255)

        ' Green index 2 (input green 102) begins here.
        transTable1(0, 2, 0) = Color.FromArgb(255, 99, 88, 0)
        transTable1(1, 2, 0) = Color.FromArgb(255, 101, 91, 0)
        transTable1(2, 2, 0) = Color.FromArgb(255, 111, 99, 0)
        transTable1(3, 2, 0) = Color.FromArgb(255, 127, 114, 13)
        transTable1(4, 2, 0) = Color.FromArgb(255, 148, 132, 21)
        transTable1(5, 2, 0) = Color.FromArgb(255, 172, 154, 30)
        transTable1(0, 2, 1) = Color.FromArgb(255, 97, 89, 46)
        transTable1(1, 2, 1) = Color.FromArgb(255, 100, 91, 47)
        transTable1(2, 2, 1) = Color.FromArgb(255, 109, 100, 50)
        transTable1(3, 2, 1) = Color.FromArgb(255, 126, 114, 55)
        transTable1(4, 2, 1) = Color.FromArgb(255, 146, 133, 60)
        transTable1(5, 2, 1) = Color.FromArgb(255, 170, 154, 66)
        transTable1(0, 2, 2) = Color.FromArgb(255, 92, 91, 95)
        transTable1(1, 2, 2) = Color.FromArgb(255, 94, 93, 97)
        ' Along the gray diagonal, the first table returns (104, 102, 102) for 102, (155, 152,
        ' 153) for 153 and (207, 203, 203) for 204. A gray between two of these is blended from
        ' all eight corners of its cell, not only from these diagonal points.
        transTable1(2, 2, 2) = Color.FromArgb(255, 104, 102, 102)
        transTable1(3, 2, 2) = Color.FromArgb(255, 120, 116, 109)
        transTable1(4, 2, 2) = Color.FromArgb(255, 140, 134, 117)
        transTable1(5, 2, 2) = Color.FromArgb(255, 165, 155, 124)
        transTable1(0, 2, 3) = Color.FromArgb(255, 78, 95, 147)
        transTable1(1, 2, 3) = Color.FromArgb(255, 80, 97, 149)
        transTable1(2, 2, 3) = Color.FromArgb(255, 89, 105, 156)
        transTable1(3, 2, 3) = Color.FromArgb(255, 106, 119, 165)
        transTable1(4, 2, 3) = Color.FromArgb(255, 127, 136, 175)
        transTable1(5, 2, 3) = Color.FromArgb(255, 153, 157, 185)
        transTable1(0, 2, 4) = Color.FromArgb(255, 26, 102, 204)
        transTable1(1, 2, 4) = Color.FromArgb(255, 32, 103, 205)
        transTable1(2, 2, 4) = Color.FromArgb(255, 50, 110, 213)
        transTable1(3, 2, 4) = Color.FromArgb(255, 73, 123, 223)
        transTable1(4, 2, 4) = Color.FromArgb(255, 100, 140, 235)
        transTable1(5, 2, 4) = Color.FromArgb(255, 130, 160, 246)
        transTable1(0, 2, 5) = Color.FromArgb(255, 0, 126, 254)
        transTable1(1, 2, 5) = Color.FromArgb(255, 37, 129, 255)
        transTable1(2, 2, 5) = Color.FromArgb(255, 81, 141, 255)
        transTable1(3, 2, 5) = Color.FromArgb(255, 112, 155, 255)
        transTable1(4, 2, 5) = Color.FromArgb(255, 135, 167, 255)
        transTable1(5, 2, 5) = Color.FromArgb(255, 152, 178, 255)


        ' Green index 3 (input green 153) begins here; green indices 4 and 5 follow without
        ' blank lines.
        transTable1(0, 3, 0) = Color.FromArgb(255, 148, 133, 0)
        transTable1(1, 3, 0) = Color.FromArgb(255, 149, 134, 0)
        transTable1(2, 3, 0) = Color.FromArgb(255, 155, 139, 0)
        transTable1(3, 3, 0) = Color.FromArgb(255, 166, 149, 0)
        transTable1(4, 3, 0) = Color.FromArgb(255, 181, 162, 14)
        transTable1(5, 3, 0) = Color.FromArgb(255, 200, 179, 23)
        transTable1(0, 3, 1) = Color.FromArgb(255, 147, 133, 45)
        transTable1(1, 3, 1) = Color.FromArgb(255, 149, 134, 46)
        transTable1(2, 3, 1) = Color.FromArgb(255, 155, 139, 47)
        transTable1(3, 3, 1) = Color.FromArgb(255, 165, 149, 50)
        transTable1(4, 3, 1) = Color.FromArgb(255, 181, 163, 54)
        transTable1(5, 3, 1) = Color.FromArgb(255, 199, 180, 58)
        transTable1(0, 3, 2) = Color.FromArgb(255, 144, 134, 94)
        transTable1(1, 3, 2) = Color.FromArgb(255, 146, 135, 94)
        transTable1(2, 3, 2) = Color.FromArgb(255, 152, 140, 97)
        transTable1(3, 3, 2) = Color.FromArgb(255, 162, 150, 101)
        transTable1(4, 3, 2) = Color.FromArgb(255, 177, 164, 106)
        transTable1(5, 3, 2) = Color.FromArgb(255, 196, 180, 112)
        transTable1(0, 3, 3) = Color.FromArgb(255, 138, 137, 143)
        transTable1(1, 3, 3) = Color.FromArgb(255, 140, 138, 144)
        transTable1(2, 3, 3) = Color.FromArgb(255, 145, 143, 147)
        transTable1(3, 3, 3) = Color.FromArgb(255, 155, 152, 153)
        transTable1(4, 3, 3) = Color.FromArgb(255, 170, 165, 160)
        transTable1(5, 3, 3) = Color.FromArgb(255, 189, 182, 168)
        transTable1(0, 3, 4) = Color.FromArgb(255, 126, 141, 194)
        transTable1(1, 3, 4) = Color.FromArgb(255, 127, 142, 195)
        transTable1(2, 3, 4) = Color.FromArgb(255, 133, 147, 199)
        transTable1(3, 3, 4) = Color.FromArgb(255, 143, 156, 206)
        transTable1(4, 3, 4) = Color.FromArgb(255, 158, 168, 215)
        transTable1(5, 3, 4) = Color.FromArgb(255, 177, 184, 224)
        transTable1(0, 3, 5) = Color.FromArgb(255, 103, 146, 248)
        transTable1(1, 3, 5) = Color.FromArgb(255, 105, 147, 250)
        transTable1(2, 3, 5) = Color.FromArgb(255, 110, 152, 254)
        transTable1(3, 3, 5) = Color.FromArgb(255, 131, 164, 255)
        transTable1(4, 3, 5) = Color.FromArgb(255, 152, 177, 255)
        transTable1(5, 3, 5) = Color.FromArgb(255, 170, 189, 255)
        ' Green index 4 (input green 204) begins here, directly after the last green-3 entry.
        transTable1(0, 4, 0) = Color.FromArgb(255, 197, 176, 0)
        transTable1(1, 4, 0) = Color.FromArgb(255, 198, 177, 0)
        transTable1(2, 4, 0) = Color.FromArgb(255, 202, 181, 0)
        transTable1(3, 4, 0) = Color.FromArgb(255, 210, 188, 0)
        transTable1(4, 4, 0) = Color.FromArgb(255, 221, 198, 0)
        transTable1(5, 4, 0) = Color.FromArgb(255, 236, 211, 15)
        transTable1(0, 4, 1) = Color.FromArgb(255, 197, 177, 43)
        transTable1(1, 4, 1) = Color.FromArgb(255, 198, 178, 44)
        transTable1(2, 4, 1) = Color.FromArgb(255, 202, 181, 45)
        transTable1(3, 4, 1) = Color.FromArgb(255, 209, 188, 47)
        transTable1(4, 4, 1) = Color.FromArgb(255, 221, 198, 49)
        transTable1(5, 4, 1) = Color.FromArgb(255, 236, 212, 53)
        transTable1(0, 4, 2) = Color.FromArgb(255, 195, 178, 93)
        transTable1(1, 4, 2) = Color.FromArgb(255, 196, 178, 93)
        transTable1(2, 4, 2) = Color.FromArgb(255, 200, 182, 94)
        transTable1(3, 4, 2) = Color.FromArgb(255, 207, 189, 97)
        transTable1(4, 4, 2) = Color.FromArgb(255, 219, 199, 100)
        transTable1(5, 4, 2) = Color.FromArgb(255, 233, 212, 105)
        transTable1(0, 4, 3) = Color.FromArgb(255, 191, 179, 141)
        transTable1(1, 4, 3) = Color.FromArgb(255, 192, 180, 142)
        transTable1(2, 4, 3) = Color.FromArgb(255, 196, 184, 143)
        transTable1(3, 4, 3) = Color.FromArgb(255, 203, 191, 147)
        transTable1(4, 4, 3) = Color.FromArgb(255, 215, 201, 151)
        transTable1(5, 4, 3) = Color.FromArgb(255, 229, 214, 157)
        transTable1(0, 4, 4) = Color.FromArgb(255, 184, 182, 191)
        transTable1(1, 4, 4) = Color.FromArgb(255, 185, 183, 191)
        transTable1(2, 4, 4) = Color.FromArgb(255, 189, 187, 193)
        transTable1(3, 4, 4) = Color.FromArgb(255, 196, 193, 198)
        transTable1(4, 4, 4) = Color.FromArgb(255, 207, 203, 203)
        transTable1(5, 4, 4) = Color.FromArgb(255, 222, 216, 210)
        transTable1(0, 4, 5) = Color.FromArgb(255, 173, 186, 242)
        transTable1(1, 4, 5) = Color.FromArgb(255, 174, 187, 242)
        transTable1(2, 4, 5) = Color.FromArgb(255, 178, 190, 245)
        transTable1(3, 4, 5) = Color.FromArgb(255, 185, 197, 250)
        transTable1(4, 4, 5) = Color.FromArgb(255, 196, 206, 255)
        transTable1(5, 4, 5) = Color.FromArgb(255, 207, 215, 255)
        ' Green index 5 (input green 255) begins here. Pure green (0, 255, 0) returns this entry,
        ' (246, 220, 0), through MsRGB2RGB_1.
        transTable1(0, 5, 0) = Color.FromArgb(255, 246, 220, 0)
        transTable1(1, 5, 0) = Color.FromArgb(255, 247, 221, 0)
        transTable1(2, 5, 0) = Color.FromArgb(255, 250, 224, 0)
        ' From here several entries have red at 255, the top of the range. A blend between two
        ' corners that both have red 255 keeps red at exactly 255.
        transTable1(3, 5, 0) = Color.FromArgb(255, 255, 228, 28)
        transTable1(4, 5, 0) = Color.FromArgb(255, 255, 230, 85)
        transTable1(5, 5, 0) = Color.FromArgb(255, 255, 232, 113)
        transTable1(0, 5, 1) = Color.FromArgb(255, 246, 221, 41)
        transTable1(1, 5, 1) = Color.FromArgb(255, 247, 221, 41)
        transTable1(2, 5, 1) = Color.FromArgb(255, 250, 224, 42)
        transTable1(3, 5, 1) = Color.FromArgb(255, 255, 229, 50)
        transTable1(4, 5, 1) = Color.FromArgb(255, 255, 231, 92)
        transTable1(5, 5, 1) = Color.FromArgb(255, 255, 233, 117)
        transTable1(0, 5, 2) = Color.FromArgb(255, 245, 221, 92)
        transTable1(1, 5, 2) = Color.FromArgb(255, 245, 222, 92)
        transTable1(2, 5, 2) = Color.FromArgb(255, 248, 225, 93)
        transTable1(3, 5, 2) = Color.FromArgb(255, 254, 230, 94)
        transTable1(4, 5, 2) = Color.FromArgb(255, 255, 232, 115)
        transTable1(5, 5, 2) = Color.FromArgb(255, 255, 234, 134)
        transTable1(0, 5, 3) = Color.FromArgb(255, 242, 223, 140)
        transTable1(1, 5, 3) = Color.FromArgb(255, 243, 223, 140)
        transTable1(2, 5, 3) = Color.FromArgb(255, 246, 226, 141)
        transTable1(3, 5, 3) = Color.FromArgb(255, 251, 231, 144)
        transTable1(4, 5, 3) = Color.FromArgb(255, 255, 235, 151)
        transTable1(5, 5, 3) = Color.FromArgb(255, 255, 237, 162)
        transTable1(0, 5, 4) = Color.FromArgb(255, 237, 225, 189)
        transTable1(1, 5, 4) = Color.FromArgb(255, 238, 226, 189)
        transTable1(2, 5, 4) = Color.FromArgb(255, 241, 228, 191)
        transTable1(3, 5, 4) = Color.FromArgb(255, 247, 233, 193)
        transTable1(4, 5, 4) = Color.FromArgb(255, 255, 241, 197)
        transTable1(5, 5, 4) = Color.FromArgb(255, 255, 242, 200)
        transTable1(0, 5, 5) = Color.FromArgb(255, 230, 228, 238)
        transTable1(1, 5, 5) = Color.FromArgb(255, 231, 229, 239)
        transTable1(2, 5, 5) = Color.FromArgb(255, 234, 231, 240)
        transTable1(3, 5, 5) = Color.FromArgb(255, 239, 236, 244)
        transTable1(4, 5, 5) = Color.FromArgb(255, 248, 244, 248)
        ' White (255, 255, 255) returns this entry, (255, 250, 250), unchanged, because all
        ' offsets are zero and only this corner has weight.
        transTable1(5, 5, 5) = Color.FromArgb(255, 255, 250, 250)

        ' Second table, same layout as transTable1, read only by MsRGB2RGB_2.
        transTable2(0, 0, 0) = Color.FromArgb(255, 0, 0, 0)
        ' As in the first table, inputs on the grid return their entry directly. For example, (51,
        ' 0, 0) through MsRGB2RGB_2 gives (34, 26, 0).
        transTable2(1, 0, 0) = Color.FromArgb(255, 34, 26, 0)
        transTable2(2, 0, 0) = Color.FromArgb(255, 69, 53, 0)
        transTable2(3, 0, 0) = Color.FromArgb(255, 103, 79, 0)
        transTable2(4, 0, 0) = Color.FromArgb(255, 136, 105, 0)
        ' Pure red (255, 0, 0) through MsRGB2RGB_2 returns (169, 130, 0).
        transTable2(5, 0, 0) = Color.FromArgb(255, 169, 130, 0)
        transTable2(0, 0, 1) = Color.FromArgb(255, 0, 33, 53)
        transTable2(1, 0, 1) = Color.FromArgb(255, 19, 30, 48)
        transTable2(2, 0, 1) = Color.FromArgb(255, 63, 53, 47)
        transTable2(3, 0, 1) = Color.FromArgb(255, 99, 78, 44)
        transTable2(4, 0, 1) = Color.FromArgb(255, 133, 103, 38)
        transTable2(5, 0, 1) = Color.FromArgb(255, 168, 128, 26)
        transTable2(0, 0, 2) = Color.FromArgb(255, 0, 65, 104)
        transTable2(1, 0, 2) = Color.FromArgb(255, 0, 63, 103)
        transTable2(2, 0, 2) = Color.FromArgb(255, 37, 61, 96)
        transTable2(3, 0, 2) = Color.FromArgb(255, 87, 83, 95)
        transTable2(4, 0, 2) = Color.FromArgb(255, 126, 106, 94)
        transTable2(5, 0, 2) = Color.FromArgb(255, 162, 131, 91)
        transTable2(0, 0, 3) = Color.FromArgb(255, 0, 94, 151)
        transTable2(1, 0, 3) = Color.FromArgb(255, 0, 93, 150)
        transTable2(2, 0, 3) = Color.FromArgb(255, 0, 90, 148)
        transTable2(3, 0, 3) = Color.FromArgb(255, 56, 91, 144)
        transTable2(4, 0, 3) = Color.FromArgb(255, 110, 113, 144)
        transTable2(5, 0, 3) = Color.FromArgb(255, 151, 136, 142)
        transTable2(0, 0, 4) = Color.FromArgb(255, 0, 118, 190)
        transTable2(1, 0, 4) = Color.FromArgb(255, 0, 118, 191)
        transTable2(2, 0, 4) = Color.FromArgb(255, 0, 118, 191)
        transTable2(3, 0, 4) = Color.FromArgb(255, 0, 115, 192)
        transTable2(4, 0, 4) = Color.FromArgb(255, 75, 122, 192)
        transTable2(5, 0, 4) = Color.FromArgb(255, 131, 143, 192)
        transTable2(0, 0, 5) = Color.FromArgb(255, 0, 139, 223)
        transTable2(1, 0, 5) = Color.FromArgb(255, 0, 139, 223)
        transTable2(2, 0, 5) = Color.FromArgb(255, 0, 139, 225)
        transTable2(3, 0, 5) = Color.FromArgb(255, 0, 140, 229)
        transTable2(4, 0, 5) = Color.FromArgb(255, 0, 140, 236)
        transTable2(5, 0, 5) = Color.FromArgb(255, 94, 152, 241)
        ' Green index 1 begins here. In this table the green blocks follow one another with no
        ' blank line between them, so the middle index is the only marker.
        transTable2(0, 1, 0) = Color.FromArgb(255, 54, 42, 12)
        transTable2(1, 1, 0) = Color.FromArgb(255, 61, 47, 9)
        transTable2(2, 1, 0) = Color.FromArgb(255, 83, 64, 0)
        transTable2(3, 1, 0) = Color.FromArgb(255, 112, 86, 0)
        transTable2(4, 1, 0) = Color.FromArgb(255, 143, 109, 0)
        transTable2(5, 1, 0) = Color.FromArgb(255, 174, 134, 0)
        transTable2(0, 1, 1) = Color.FromArgb(255, 47, 45, 52)
        transTable2(1, 1, 1) = Color.FromArgb(255, 55, 49, 51)
        transTable2(2, 1, 1) = Color.FromArgb(255, 79, 64, 49)
        transTable2(3, 1, 1) = Color.FromArgb(255, 108, 85, 45)
        transTable2(4, 1, 1) = Color.FromArgb(255, 140, 108, 39)
        transTable2(5, 1, 1) = Color.FromArgb(255, 173, 132, 28)
        transTable2(0, 1, 2) = Color.FromArgb(255, 0, 62, 104)
        transTable2(1, 1, 2) = Color.FromArgb(255, 0, 59, 101)
        transTable2(2, 1, 2) = Color.FromArgb(255, 61, 71, 99)
        transTable2(3, 1, 2) = Color.FromArgb(255, 98, 89, 97)
        transTable2(4, 1, 2) = Color.FromArgb(255, 133, 111, 95)
        transTable2(5, 1, 2) = Color.FromArgb(255, 167, 135, 92)
        transTable2(0, 1, 3) = Color.FromArgb(255, 0, 94, 154)
        transTable2(1, 1, 3) = Color.FromArgb(255, 0, 93, 153)
        transTable2(2, 1, 3) = Color.FromArgb(255, 0, 89, 149)
        transTable2(3, 1, 3) = Color.FromArgb(255, 73, 97, 146)
        transTable2(4, 1, 3) = Color.FromArgb(255, 118, 117, 145)
        transTable2(5, 1, 3) = Color.FromArgb(255, 157, 139, 143)
        transTable2(0, 1, 4) = Color.FromArgb(255, 0, 120, 194)
        transTable2(1, 1, 4) = Color.FromArgb(255, 0, 120, 194)
        transTable2(2, 1, 4) = Color.FromArgb(255, 0, 118, 194)
        transTable2(3, 1, 4) = Color.FromArgb(255, 0, 115, 194)
        transTable2(4, 1, 4) = Color.FromArgb(255, 87, 126, 194)
        transTable2(5, 1, 4) = Color.FromArgb(255, 138, 146, 193)
        transTable2(0, 1, 5) = Color.FromArgb(255, 0, 140, 226)
        transTable2(1, 1, 5) = Color.FromArgb(255, 0, 140, 226)
        transTable2(2, 1, 5) = Color.FromArgb(255, 0, 140, 228)
        transTable2(3, 1, 5) = Color.FromArgb(255, 0, 141, 232)
        transTable2(4, 1, 5) = Color.FromArgb(255, 0, 141, 239)
        transTable2(5, 1, 5) = Color.FromArgb(255, 103, 155, 242)
        ' Green index 2 (input green 102) begins here.
        transTable2(0, 2, 0) = Color.FromArgb(255, 109, 84, 24)
        transTable2(1, 2, 0) = Color.FromArgb(255, 112, 86, 23)
        transTable2(2, 2, 0) = Color.FromArgb(255, 123, 94, 17)
        transTable2(3, 2, 0) = Color.FromArgb(255, 142, 108, 0)
        transTable2(4, 2, 0) = Color.FromArgb(255, 166, 127, 0)
        transTable2(5, 2, 0) = Color.FromArgb(255, 192, 147, 0)
        transTable2(0, 2, 1) = Color.FromArgb(255, 106, 85, 56)
        transTable2(1, 2, 1) = Color.FromArgb(255, 109, 87, 55)
        transTable2(2, 2, 1) = Color.FromArgb(255, 121, 95, 53)
        transTable2(3, 2, 1) = Color.FromArgb(255, 140, 109, 49)
        transTable2(4, 2, 1) = Color.FromArgb(255, 164, 126, 43)
        transTable2(5, 2, 1) = Color.FromArgb(255, 191, 147, 34)
        transTable2(0, 2, 2) = Color.FromArgb(255, 94, 90, 105)
        transTable2(1, 2, 2) = Color.FromArgb(255, 97, 91, 104)
        transTable2(2, 2, 2) = Color.FromArgb(255, 111, 99, 103)
        transTable2(3, 2, 2) = Color.FromArgb(255, 132, 112, 100)
        transTable2(4, 2, 2) = Color.FromArgb(255, 158, 129, 97)
        transTable2(5, 2, 2) = Color.FromArgb(255, 187, 149, 94)
        transTable2(0, 2, 3) = Color.FromArgb(255, 61, 98, 154)
        transTable2(1, 2, 3) = Color.FromArgb(255, 67, 99, 154)
        transTable2(2, 2, 3) = Color.FromArgb(255, 88, 106, 152)
        transTable2(3, 2, 3) = Color.FromArgb(255, 115, 118, 150)
        transTable2(4, 2, 3) = Color.FromArgb(255, 145, 134, 148)
        transTable2(5, 2, 3) = Color.FromArgb(255, 177, 153, 146)
        transTable2(0, 2, 4) = Color.FromArgb(255, 0, 120, 201)
        transTable2(1, 2, 4) = Color.FromArgb(255, 0, 120, 201)
        transTable2(2, 2, 4) = Color.FromArgb(255, 0, 118, 201)
        transTable2(3, 2, 4) = Color.FromArgb(255, 80, 127, 199)
        transTable2(4, 2, 4) = Color.FromArgb(255, 123, 141, 197)
        transTable2(5, 2, 4) = Color.FromArgb(255, 160, 159, 195)
        transTable2(0, 2, 5) = Color.FromArgb(255, 0, 144, 236)
        transTable2(1, 2, 5) = Color.FromArgb(255, 0, 144, 236)
        transTable2(2, 2, 5) = Color.FromArgb(255, 0, 144, 238)
        transTable2(3, 2, 5) = Color.FromArgb(255, 0, 144, 243)
        transTable2(4, 2, 5) = Color.FromArgb(255, 76, 151, 246)
        transTable2(5, 2, 5) = Color.FromArgb(255, 133, 167, 245)
        ' Green index 3 (input green 153) begins here.
        transTable2(0, 3, 0) = Color.FromArgb(255, 163, 126, 37)
        transTable2(1, 3, 0) = Color.FromArgb(255, 165, 134, 0)
        transTable2(2, 3, 0) = Color.FromArgb(255, 172, 132, 33)
        transTable2(3, 3, 0) = Color.FromArgb(255, 185, 141, 30)
        transTable2(4, 3, 0) = Color.FromArgb(255, 202, 154, 0)
        transTable2(5, 3, 0) = Color.FromArgb(255, 223, 170, 0)
        transTable2(0, 3, 1) = Color.FromArgb(255, 162, 126, 61)
        transTable2(1, 3, 1) = Color.FromArgb(255, 164, 128, 60)
        transTable2(2, 3, 1) = Color.FromArgb(255, 170, 133, 59)
        transTable2(3, 3, 1) = Color.FromArgb(255, 183, 142, 55)
        transTable2(4, 3, 1) = Color.FromArgb(255, 201, 155, 50)
        transTable2(5, 3, 1) = Color.FromArgb(255, 222, 171, 42)
        transTable2(0, 3, 2) = Color.FromArgb(255, 155, 129, 108)
        transTable2(1, 3, 2) = Color.FromArgb(255, 157, 130, 107)
        transTable2(2, 3, 2) = Color.FromArgb(255, 164, 135, 106)
        transTable2(3, 3, 2) = Color.FromArgb(255, 178, 144, 104)
        transTable2(4, 3, 2) = Color.FromArgb(255, 196, 157, 101)
        transTable2(5, 3, 2) = Color.FromArgb(255, 218, 172, 98)
        transTable2(0, 3, 3) = Color.FromArgb(255, 141, 134, 157)
        transTable2(1, 3, 3) = Color.FromArgb(255, 143, 135, 157)
        transTable2(2, 3, 3) = Color.FromArgb(255, 151, 140, 156)
        transTable2(3, 3, 3) = Color.FromArgb(255, 166, 148, 154)
        transTable2(4, 3, 3) = Color.FromArgb(255, 186, 161, 152)
        transTable2(5, 3, 3) = Color.FromArgb(255, 210, 176, 149)
        transTable2(0, 3, 4) = Color.FromArgb(255, 114, 142, 207)
        transTable2(1, 3, 4) = Color.FromArgb(255, 117, 143, 206)
        transTable2(2, 3, 4) = Color.FromArgb(255, 128, 147, 205)
        transTable2(3, 3, 4) = Color.FromArgb(255, 146, 155, 204)
        transTable2(4, 3, 4) = Color.FromArgb(255, 170, 167, 201)
        transTable2(5, 3, 4) = Color.FromArgb(255, 197, 181, 199)
        transTable2(0, 3, 5) = Color.FromArgb(255, 51, 152, 255)
        transTable2(1, 3, 5) = Color.FromArgb(255, 57, 153, 255)
        transTable2(2, 3, 5) = Color.FromArgb(255, 81, 156, 254)
        transTable2(3, 3, 5) = Color.FromArgb(255, 111, 164, 253)
        transTable2(4, 3, 5) = Color.FromArgb(255, 143, 174, 251)
        transTable2(5, 3, 5) = Color.FromArgb(255, 176, 188, 249)
        ' Green index 4 (input green 204) begins here.
        transTable2(0, 4, 0) = Color.FromArgb(255, 218, 168, 49)
        transTable2(1, 4, 0) = Color.FromArgb(255, 219, 168, 48)
        transTable2(2, 4, 0) = Color.FromArgb(255, 224, 172, 46)
        transTable2(3, 4, 0) = Color.FromArgb(255, 233, 178, 42)
        transTable2(4, 4, 0) = Color.FromArgb(255, 246, 198, 0)
        transTable2(5, 4, 0) = Color.FromArgb(255, 255, 199, 80)
        transTable2(0, 4, 1) = Color.FromArgb(255, 217, 168, 68)
        transTable2(1, 4, 1) = Color.FromArgb(255, 218, 169, 67)
        transTable2(2, 4, 1) = Color.FromArgb(255, 223, 172, 66)
        transTable2(3, 4, 1) = Color.FromArgb(255, 232, 179, 63)
        transTable2(4, 4, 1) = Color.FromArgb(255, 245, 188, 59)
        transTable2(5, 4, 1) = Color.FromArgb(255, 255, 200, 87)
        transTable2(0, 4, 2) = Color.FromArgb(255, 212, 170, 111)
        transTable2(1, 4, 2) = Color.FromArgb(255, 214, 171, 111)
        transTable2(2, 4, 2) = Color.FromArgb(255, 218, 174, 110)
        transTable2(3, 4, 2) = Color.FromArgb(255, 228, 181, 108)
        transTable2(4, 4, 2) = Color.FromArgb(255, 241, 190, 106)
        transTable2(5, 4, 2) = Color.FromArgb(255, 255, 202, 111)
        transTable2(0, 4, 3) = Color.FromArgb(255, 203, 174, 160)
        transTable2(1, 4, 3) = Color.FromArgb(255, 204, 174, 160)
        transTable2(2, 4, 3) = Color.FromArgb(255, 210, 178, 159)
        transTable2(3, 4, 3) = Color.FromArgb(255, 219, 184, 157)
        transTable2(4, 4, 3) = Color.FromArgb(255, 234, 193, 155)
        transTable2(5, 4, 3) = Color.FromArgb(255, 252, 205, 153)
        transTable2(0, 4, 4) = Color.FromArgb(255, 187, 179, 209)
        transTable2(1, 4, 4) = Color.FromArgb(255, 189, 180, 209)
        transTable2(2, 4, 4) = Color.FromArgb(255, 195, 183, 209)
        transTable2(3, 4, 4) = Color.FromArgb(255, 206, 189, 207)
        transTable2(4, 4, 4) = Color.FromArgb(255, 222, 198, 205)
        transTable2(5, 4, 4) = Color.FromArgb(255, 241, 210, 203)
        transTable2(0, 4, 5) = Color.FromArgb(255, 165, 187, 255)
        transTable2(1, 4, 5) = Color.FromArgb(255, 167, 187, 255)
        transTable2(2, 4, 5) = Color.FromArgb(255, 173, 190, 255)
        transTable2(3, 4, 5) = Color.FromArgb(255, 185, 196, 255)
        transTable2(4, 4, 5) = Color.FromArgb(255, 203, 204, 255)
        transTable2(5, 4, 5) = Color.FromArgb(255, 225, 216, 253)
        ' Green index 5 (input green 255) begins here.
        transTable2(0, 5, 0) = Color.FromArgb(255, 255, 205, 114)
        transTable2(1, 5, 0) = Color.FromArgb(255, 255, 205, 116)
        transTable2(2, 5, 0) = Color.FromArgb(255, 255, 206, 121)
        transTable2(3, 5, 0) = Color.FromArgb(255, 255, 208, 128)
        transTable2(4, 5, 0) = Color.FromArgb(255, 255, 211, 137)
        ' Yellow (255, 255, 0) through MsRGB2RGB_2 returns this entry, (255, 213, 146), unchanged.
        transTable2(5, 5, 0) = Color.FromArgb(255, 255, 213, 146)
        transTable2(0, 5, 1) = Color.FromArgb(255, 255, 205, 119)
        transTable2(1, 5, 1) = Color.FromArgb(255, 255, 205, 120)
        transTable2(2, 5, 1) = Color.FromArgb(255, 255, 207, 124)
        transTable2(3, 5, 1) = Color.FromArgb(255, 255, 209, 132)
        transTable2(4, 5, 1) = Color.FromArgb(255, 255, 211, 140)
        transTable2(5, 5, 1) = Color.FromArgb(255, 255, 213, 148)
        transTable2(0, 5, 2) = Color.FromArgb(255, 255, 207, 135)
        transTable2(1, 5, 2) = Color.FromArgb(255, 255, 207, 136)
        transTable2(2, 5, 2) = Color.FromArgb(255, 255, 208, 139)
        transTable2(3, 5, 2) = Color.FromArgb(255, 255, 210, 145)
        transTable2(4, 5, 2) = Color.FromArgb(255, 255, 212, 151)
        transTable2(5, 5, 2) = Color.FromArgb(255, 255, 215, 157)
        transTable2(0, 5, 3) = Color.FromArgb(255, 255, 211, 166)
        transTable2(1, 5, 3) = Color.FromArgb(255, 255, 212, 166)
        transTable2(2, 5, 3) = Color.FromArgb(255, 255, 213, 167)
        transTable2(3, 5, 3) = Color.FromArgb(255, 255, 214, 169)
        transTable2(4, 5, 3) = Color.FromArgb(255, 255, 216, 171)
        transTable2(5, 5, 3) = Color.FromArgb(255, 255, 218, 173)
        transTable2(0, 5, 4) = Color.FromArgb(255, 251, 218, 212)
        transTable2(1, 5, 4) = Color.FromArgb(255, 252, 219, 212)
        transTable2(2, 5, 4) = Color.FromArgb(255, 255, 221, 211)
        transTable2(3, 5, 4) = Color.FromArgb(255, 255, 221, 208)
        transTable2(4, 5, 4) = Color.FromArgb(255, 255, 222, 204)
        transTable2(5, 5, 4) = Color.FromArgb(255, 255, 223, 200)
        transTable2(0, 5, 5) = Color.FromArgb(255, 230, 220, 255)
        transTable2(1, 5, 5) = Color.FromArgb(255, 231, 221, 255)
        transTable2(2, 5, 5) = Color.FromArgb(255, 235, 223, 255)
        transTable2(3, 5, 5) = Color.FromArgb(255, 244, 228, 255)
        transTable2(4, 5, 5) = Color.FromArgb(255, 255, 234, 253)
        ' White through MsRGB2RGB_2 returns this entry, (255, 232, 239).
        transTable2(5, 5, 5) = Color.FromArgb(255, 255, 232, 239)

        ' Third table, same layout as transTable1, read only by MsRGB2RGB_3.
        transTable3(0, 0, 0) = Color.FromArgb(255, 0, 0, 0)
        ' The third table's red axis: (51, 0, 0) returns (51, 6, 0). This entry is the red-up
        ' corner in MsRGB2RGB_3's (25, 0, 0) example.
        transTable3(1, 0, 0) = Color.FromArgb(255, 51, 6, 0)
        transTable3(2, 0, 0) = Color.FromArgb(255, 102, 11, 0)
        transTable3(3, 0, 0) = Color.FromArgb(255, 153, 17, 0)
        transTable3(4, 0, 0) = Color.FromArgb(255, 204, 22, 0)
        ' Pure red through MsRGB2RGB_3 returns (254, 28, 0).
        transTable3(5, 0, 0) = Color.FromArgb(255, 254, 28, 0)
        transTable3(0, 0, 1) = Color.FromArgb(255, 0, 28, 29)
        transTable3(1, 0, 1) = Color.FromArgb(255, 48, 21, 23)
        transTable3(2, 0, 1) = Color.FromArgb(255, 101, 22, 21)
        transTable3(3, 0, 1) = Color.FromArgb(255, 152, 22, 18)
        transTable3(4, 0, 1) = Color.FromArgb(255, 203, 23, 11)
        transTable3(5, 0, 1) = Color.FromArgb(255, 254, 26, 0)
        transTable3(0, 0, 2) = Color.FromArgb(255, 0, 55, 57)
        transTable3(1, 0, 2) = Color.FromArgb(255, 33, 42, 45)
        transTable3(2, 0, 2) = Color.FromArgb(255, 96, 43, 45)
        transTable3(3, 0, 2) = Color.FromArgb(255, 150, 43, 44)
        transTable3(4, 0, 2) = Color.FromArgb(255, 202, 43, 43)
        transTable3(5, 0, 2) = Color.FromArgb(255, 253, 43, 40)
        transTable3(0, 0, 3) = Color.FromArgb(255, 0, 81, 85)
        transTable3(1, 0, 3) = Color.FromArgb(255, 0, 71, 75)
        transTable3(2, 0, 3) = Color.FromArgb(255, 86, 63, 68)
        transTable3(3, 0, 3) = Color.FromArgb(255, 144, 64, 68)
        transTable3(4, 0, 3) = Color.FromArgb(255, 198, 64, 67)
        transTable3(5, 0, 3) = Color.FromArgb(255, 250, 64, 66)
        transTable3(0, 0, 4) = Color.FromArgb(255, 0, 106, 110)
        transTable3(1, 0, 4) = Color.FromArgb(255, 0, 100, 105)
        transTable3(2, 0, 4) = Color.FromArgb(255, 66, 84, 91)
        transTable3(3, 0, 4) = Color.FromArgb(255, 135, 85, 91)
        transTable3(4, 0, 4) = Color.FromArgb(255, 192, 85, 90)
        transTable3(5, 0, 4) = Color.FromArgb(255, 246, 85, 90)
        transTable3(0, 0, 5) = Color.FromArgb(255, 0, 127, 133)
        transTable3(1, 0, 5) = Color.FromArgb(255, 0, 124, 130)
        transTable3(2, 0, 5) = Color.FromArgb(255, 0, 107, 115)
        transTable3(3, 0, 5) = Color.FromArgb(255, 121, 106, 113)
        transTable3(4, 0, 5) = Color.FromArgb(255, 183, 106, 113)
        transTable3(5, 0, 5) = Color.FromArgb(255, 240, 106, 113)

        ' Green index 1 begins here after a blank line. The blank lines in this table are layout
        ' only and do not affect which slot an assignment fills.
        transTable3(0, 1, 0) = Color.FromArgb(255, 23, 48, 51)
        transTable3(1, 1, 0) = Color.FromArgb(255, 54, 48, 51)
        transTable3(2, 1, 0) = Color.FromArgb(255, 103, 48, 51)
        transTable3(3, 1, 0) = Color.FromArgb(255, 154, 48, 50)
        transTable3(4, 1, 0) = Color.FromArgb(255, 204, 48, 48)
        transTable3(5, 1, 0) = Color.FromArgb(255, 255, 51, 49)
        transTable3(0, 1, 1) = Color.FromArgb(255, 10, 50, 54)
        ' The gray input (51, 51, 51) returns (51, 50, 54) through MsRGB2RGB_3.
        transTable3(1, 1, 1) = Color.FromArgb(255, 51, 50, 54)
        transTable3(2, 1, 1) = Color.FromArgb(255, 102, 51, 54)
        transTable3(3, 1, 1) = Color.FromArgb(255, 153, 51, 53)
        transTable3(4, 1, 1) = Color.FromArgb(255, 204, 51, 52)
        transTable3(5, 1, 1) = Color.FromArgb(255, 255, 51, 50)
        transTable3(0, 1, 2) = Color.FromArgb(255, 0, 67, 71)
        transTable3(1, 1, 2) = Color.FromArgb(255, 38, 60, 65)
        transTable3(2, 1, 2) = Color.FromArgb(255, 98, 61, 65)
        transTable3(3, 1, 2) = Color.FromArgb(255, 150, 61, 64)
        transTable3(4, 1, 2) = Color.FromArgb(255, 202, 61, 63)
        transTable3(5, 1, 2) = Color.FromArgb(255, 254, 61, 62)
        transTable3(0, 1, 3) = Color.FromArgb(255, 0, 89, 94)
        transTable3(1, 1, 3) = Color.FromArgb(255, 0, 80, 86)
        transTable3(2, 1, 3) = Color.FromArgb(255, 88, 76, 81)
        transTable3(3, 1, 3) = Color.FromArgb(255, 145, 76, 81)
        transTable3(4, 1, 3) = Color.FromArgb(255, 198, 76, 80)
        transTable3(5, 1, 3) = Color.FromArgb(255, 251, 76, 79)
        transTable3(0, 1, 4) = Color.FromArgb(255, 0, 111, 116)
        transTable3(1, 1, 4) = Color.FromArgb(255, 0, 106, 112)
        transTable3(2, 1, 4) = Color.FromArgb(255, 68, 93, 100)
        transTable3(3, 1, 4) = Color.FromArgb(255, 136, 93, 100)
        transTable3(4, 1, 4) = Color.FromArgb(255, 193, 94, 100)
        transTable3(5, 1, 4) = Color.FromArgb(255, 247, 94, 99)
        transTable3(0, 1, 5) = Color.FromArgb(255, 0, 131, 137)
        transTable3(1, 1, 5) = Color.FromArgb(255, 0, 129, 135)
        transTable3(2, 1, 5) = Color.FromArgb(255, 0, 113, 121)
        transTable3(3, 1, 5) = Color.FromArgb(255, 122, 112, 120)
        transTable3(4, 1, 5) = Color.FromArgb(255, 184, 113, 120)
        transTable3(5, 1, 5) = Color.FromArgb(255, 240, 113, 120)
        ' Green index 2 (input green 102) begins here, with no blank line before it.
        transTable3(0, 2, 0) = Color.FromArgb(255, 45, 95, 102)
        transTable3(1, 2, 0) = Color.FromArgb(255, 65, 95, 102)
        transTable3(2, 2, 0) = Color.FromArgb(255, 108, 95, 102)
        transTable3(3, 2, 0) = Color.FromArgb(255, 157, 95, 102)
        transTable3(4, 2, 0) = Color.FromArgb(255, 207, 95, 101)
        transTable3(5, 2, 0) = Color.FromArgb(255, 255, 101, 105)
        transTable3(0, 2, 1) = Color.FromArgb(255, 42, 96, 104)
        transTable3(1, 2, 1) = Color.FromArgb(255, 63, 96, 104)
        transTable3(2, 2, 1) = Color.FromArgb(255, 107, 96, 103)
        transTable3(3, 2, 1) = Color.FromArgb(255, 156, 96, 103)
        transTable3(4, 2, 1) = Color.FromArgb(255, 206, 96, 103)
        transTable3(5, 2, 1) = Color.FromArgb(255, 255, 101, 106)
        transTable3(0, 2, 2) = Color.FromArgb(255, 21, 101, 109)
        transTable3(1, 2, 2) = Color.FromArgb(255, 53, 101, 109)
        transTable3(2, 2, 2) = Color.FromArgb(255, 103, 101, 108)
        transTable3(3, 2, 2) = Color.FromArgb(255, 154, 101, 108)
        transTable3(4, 2, 2) = Color.FromArgb(255, 204, 101, 108)
        transTable3(5, 2, 2) = Color.FromArgb(255, 255, 102, 108)
        transTable3(0, 2, 3) = Color.FromArgb(255, 0, 114, 122)
        transTable3(1, 2, 3) = Color.FromArgb(255, 20, 109, 118)
        transTable3(2, 2, 3) = Color.FromArgb(255, 94, 109, 117)
        transTable3(3, 2, 3) = Color.FromArgb(255, 148, 109, 117)
        transTable3(4, 2, 3) = Color.FromArgb(255, 201, 110, 117)
        transTable3(5, 2, 3) = Color.FromArgb(255, 253, 110, 116)
        transTable3(0, 2, 4) = Color.FromArgb(255, 0, 130, 138)
        transTable3(1, 2, 4) = Color.FromArgb(255, 0, 127, 135)
        transTable3(2, 2, 4) = Color.FromArgb(255, 77, 121, 130)
        transTable3(3, 2, 4) = Color.FromArgb(255, 140, 121, 130)
        transTable3(4, 2, 4) = Color.FromArgb(255, 195, 121, 130)
        transTable3(5, 2, 4) = Color.FromArgb(255, 248, 121, 129)
        transTable3(0, 2, 5) = Color.FromArgb(255, 0, 146, 154)
        transTable3(1, 2, 5) = Color.FromArgb(255, 0, 144, 153)
        transTable3(2, 2, 5) = Color.FromArgb(255, 34, 135, 145)
        transTable3(3, 2, 5) = Color.FromArgb(255, 126, 135, 145)
        transTable3(4, 2, 5) = Color.FromArgb(255, 187, 135, 145)
        transTable3(5, 2, 5) = Color.FromArgb(255, 242, 135, 145)

        ' Green index 3 (input green 153) begins here.
        transTable3(0, 3, 0) = Color.FromArgb(255, 68, 143, 154)
        transTable3(1, 3, 0) = Color.FromArgb(255, 81, 143, 154)
        transTable3(2, 3, 0) = Color.FromArgb(255, 117, 143, 154)
        transTable3(3, 3, 0) = Color.FromArgb(255, 162, 143, 153)
        transTable3(4, 3, 0) = Color.FromArgb(255, 211, 143, 153)
        transTable3(5, 3, 0) = Color.FromArgb(255, 255, 148, 156)
        transTable3(0, 3, 1) = Color.FromArgb(255, 66, 144, 154)
        transTable3(1, 3, 1) = Color.FromArgb(255, 79, 144, 154)
        transTable3(2, 3, 1) = Color.FromArgb(255, 116, 144, 154)
        transTable3(3, 3, 1) = Color.FromArgb(255, 162, 144, 154)
        transTable3(4, 3, 1) = Color.FromArgb(255, 210, 144, 154)
        transTable3(5, 3, 1) = Color.FromArgb(255, 255, 148, 157)
        transTable3(0, 3, 2) = Color.FromArgb(255, 57, 146, 157)
        transTable3(1, 3, 2) = Color.FromArgb(255, 73, 146, 157)
        transTable3(2, 3, 2) = Color.FromArgb(255, 113, 146, 157)
        transTable3(3, 3, 2) = Color.FromArgb(255, 159, 146, 157)
        transTable3(4, 3, 2) = Color.FromArgb(255, 208, 146, 157)
        transTable3(5, 3, 2) = Color.FromArgb(255, 255, 149, 158)
        transTable3(0, 3, 3) = Color.FromArgb(255, 31, 151, 163)
        transTable3(1, 3, 3) = Color.FromArgb(255, 57, 151, 163)
        transTable3(2, 3, 3) = Color.FromArgb(255, 105, 151, 163)
        ' Along this table's gray diagonal, (51, 50, 54), (103, 101, 108), this entry (154, 151,
        ' 163), (206, 202, 217) and (244, 240, 255) are returned for grays 51, 102, 153, 204 and
        ' 255.
        transTable3(3, 3, 3) = Color.FromArgb(255, 154, 151, 163)
        transTable3(4, 3, 3) = Color.FromArgb(255, 205, 152, 162)
        transTable3(5, 3, 3) = Color.FromArgb(255, 255, 153, 162)
        transTable3(0, 3, 4) = Color.FromArgb(255, 0, 161, 172)
        transTable3(1, 3, 4) = Color.FromArgb(255, 0, 160, 172)
        transTable3(2, 3, 4) = Color.FromArgb(255, 90, 159, 171)
        transTable3(3, 3, 4) = Color.FromArgb(255, 146, 159, 171)
        transTable3(4, 3, 4) = Color.FromArgb(255, 199, 159, 171)
        transTable3(5, 3, 4) = Color.FromArgb(255, 252, 159, 170)
        transTable3(0, 3, 5) = Color.FromArgb(255, 0, 172, 183)
        transTable3(1, 3, 5) = Color.FromArgb(255, 0, 171, 183)
        transTable3(2, 3, 5) = Color.FromArgb(255, 62, 169, 182)
        transTable3(3, 3, 5) = Color.FromArgb(255, 134, 169, 182)
        transTable3(4, 3, 5) = Color.FromArgb(255, 191, 169, 182)
        transTable3(5, 3, 5) = Color.FromArgb(255, 246, 169, 181)
        ' Green index 4 (input green 204) begins here.
        transTable3(0, 4, 0) = Color.FromArgb(255, 90, 191, 205)
        transTable3(1, 4, 0) = Color.FromArgb(255, 100, 191, 205)
        transTable3(2, 4, 0) = Color.FromArgb(255, 130, 190, 205)
        transTable3(3, 4, 0) = Color.FromArgb(255, 171, 190, 205)
        transTable3(4, 4, 0) = Color.FromArgb(255, 217, 190, 204)
        transTable3(5, 4, 0) = Color.FromArgb(255, 255, 190, 202)
        transTable3(0, 4, 1) = Color.FromArgb(255, 89, 191, 205)
        transTable3(1, 4, 1) = Color.FromArgb(255, 99, 191, 205)
        transTable3(2, 4, 1) = Color.FromArgb(255, 129, 191, 205)
        transTable3(3, 4, 1) = Color.FromArgb(255, 170, 191, 205)
        transTable3(4, 4, 1) = Color.FromArgb(255, 216, 191, 205)
        transTable3(5, 4, 1) = Color.FromArgb(255, 255, 191, 202)
        transTable3(0, 4, 2) = Color.FromArgb(255, 84, 193, 207)
        transTable3(1, 4, 2) = Color.FromArgb(255, 94, 193, 207)
        transTable3(2, 4, 2) = Color.FromArgb(255, 126, 193, 207)
        transTable3(3, 4, 2) = Color.FromArgb(255, 168, 193, 207)
        transTable3(4, 4, 2) = Color.FromArgb(255, 215, 193, 207)
        transTable3(5, 4, 2) = Color.FromArgb(255, 255, 192, 205)
        transTable3(0, 4, 3) = Color.FromArgb(255, 71, 196, 211)
        transTable3(1, 4, 3) = Color.FromArgb(255, 84, 196, 211)
        transTable3(2, 4, 3) = Color.FromArgb(255, 119, 196, 211)
        transTable3(3, 4, 3) = Color.FromArgb(255, 163, 196, 211)
        transTable3(4, 4, 3) = Color.FromArgb(255, 211, 196, 211)
        transTable3(5, 4, 3) = Color.FromArgb(255, 255, 196, 209)
        transTable3(0, 4, 4) = Color.FromArgb(255, 41, 202, 217)
        transTable3(1, 4, 4) = Color.FromArgb(255, 62, 202, 217)
        transTable3(2, 4, 4) = Color.FromArgb(255, 107, 202, 217)
        transTable3(3, 4, 4) = Color.FromArgb(255, 156, 202, 217)
        transTable3(4, 4, 4) = Color.FromArgb(255, 206, 202, 217)
        transTable3(5, 4, 4) = Color.FromArgb(255, 255, 202, 216)
        transTable3(0, 4, 5) = Color.FromArgb(255, 0, 208, 223)
        transTable3(1, 4, 5) = Color.FromArgb(255, 0, 209, 224)
        transTable3(2, 4, 5) = Color.FromArgb(255, 87, 209, 225)
        transTable3(3, 4, 5) = Color.FromArgb(255, 145, 209, 225)
        transTable3(4, 4, 5) = Color.FromArgb(255, 198, 209, 225)
        transTable3(5, 4, 5) = Color.FromArgb(255, 251, 209, 225)
        ' Green index 5 begins here. transTable3(0, 5, 0) and transTable3(0, 5, 1) are both (115,
        ' 237, 255), so for red 0 and green 255 every blue from 0 to 51 returns that same color.
        transTable3(0, 5, 0) = Color.FromArgb(255, 115, 237, 255)
        transTable3(1, 5, 0) = Color.FromArgb(255, 122, 237, 255)
        transTable3(2, 5, 0) = Color.FromArgb(255, 146, 237, 255)
        transTable3(3, 5, 0) = Color.FromArgb(255, 182, 237, 255)
        transTable3(4, 5, 0) = Color.FromArgb(255, 224, 238, 255)
        transTable3(5, 5, 0) = Color.FromArgb(255, 255, 228, 242)
        transTable3(0, 5, 1) = Color.FromArgb(255, 115, 237, 255)
        transTable3(1, 5, 1) = Color.FromArgb(255, 122, 237, 255)
        transTable3(2, 5, 1) = Color.FromArgb(255, 146, 237, 255)
        transTable3(3, 5, 1) = Color.FromArgb(255, 181, 237, 255)
        transTable3(4, 5, 1) = Color.FromArgb(255, 224, 238, 255)
        transTable3(5, 5, 1) = Color.FromArgb(255, 255, 229, 243)
        transTable3(0, 5, 2) = Color.FromArgb(255, 115, 238, 255)
        transTable3(1, 5, 2) = Color.FromArgb(255, 121, 238, 255)
        transTable3(2, 5, 2) = Color.FromArgb(255, 144, 238, 255)
        transTable3(3, 5, 2) = Color.FromArgb(255, 180, 238, 255)
        transTable3(4, 5, 2) = Color.FromArgb(255, 221, 238, 255)
        transTable3(5, 5, 2) = Color.FromArgb(255, 255, 230, 245)
        transTable3(0, 5, 3) = Color.FromArgb(255, 114, 238, 255)
        transTable3(1, 5, 3) = Color.FromArgb(255, 120, 238, 255)
        transTable3(2, 5, 3) = Color.FromArgb(255, 142, 238, 255)
        transTable3(3, 5, 3) = Color.FromArgb(255, 176, 238, 255)
        transTable3(4, 5, 3) = Color.FromArgb(255, 217, 238, 255)
        transTable3(5, 5, 3) = Color.FromArgb(255, 255, 234, 249)
        transTable3(0, 5, 4) = Color.FromArgb(255, 112, 239, 255)
        transTable3(1, 5, 4) = Color.FromArgb(255, 118, 239, 255)
        transTable3(2, 5, 4) = Color.FromArgb(255, 139, 239, 255)
        transTable3(3, 5, 4) = Color.FromArgb(255, 172, 239, 255)
        transTable3(4, 5, 4) = Color.FromArgb(255, 211, 239, 255)
        transTable3(5, 5, 4) = Color.FromArgb(255, 253, 239, 255)
        transTable3(0, 5, 5) = Color.FromArgb(255, 110, 239, 255)
        transTable3(1, 5, 5) = Color.FromArgb(255, 116, 239, 255)
        transTable3(2, 5, 5) = Color.FromArgb(255, 136, 239, 255)
        transTable3(3, 5, 5) = Color.FromArgb(255, 166, 239, 255)
        transTable3(4, 5, 5) = Color.FromArgb(255, 203, 239, 255)
        ' White through MsRGB2RGB_3 returns this entry, (244, 240, 255).
        transTable3(5, 5, 5) = Color.FromArgb(255, 244, 240, 255)
    End Sub
End Module
