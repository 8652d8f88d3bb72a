Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Composes one m_Screen_Width x m_Screen_Height frame from the sprites in the hidden picture
    ''' boxes, back to front, and shows it in PicOnScreen1, turned 90 degrees clockwise in the
    ''' rotated layout (Layout_No = 2). Things are drawn only while their Active flag is 1. It also
    ''' runs the explosions: a hit enemy is removed after 20 frames and counted, a shot-down bullet
    ''' bursts for 6 frames and is parked, and the ship's explosion plays once and clears.
    ''' </summary>
    Public Sub DisplayImage()
        ' Each call builds a new bitmap at the unrotated frame size. It becomes PicOnScreen1's
        ' image at the end, and the previous frame's bitmap is disposed at that point, so no other
        ' code may keep a reference to a frame image.
        Dim bmp As New Bitmap(m_Screen_Width, m_Screen_Height)
        Dim g As Graphics = Graphics.FromImage(bmp)
        Dim i, j As Integer

        ' A m_Back_No of 0 selects the title screen: the title art is stretched over the frame,
        ' and the chosen ship's picture is centred across with its bottom 150 pixels above the
        ' frame's bottom. This path touches no play state, counters or score text.
        If m_Back_No = 0 Then
            g.DrawImage(picTitle01.Image, 0, 0, m_Screen_Width, m_Screen_Height)
            ' Pic looks the picture box up by name, so m_Jiki_No must match an existing
            ' picJikiSelect1_ control or the lookup fails.
            Dim sel As Image = Pic("picJikiSelect1_" & m_Jiki_No)
            ' For example, a 480-wide frame and a 200x100 sprite give x = 140 and y =
            ' m_Screen_Height - 250.
            DrawPic(g, sel, (m_Screen_Width - sel.Width) \ 2, m_Screen_Height - sel.Height - 150)
        Else
            ' Both scrolling layers are drawn twice, one screen apart, so they tile as they wrap.
            Dim back As Image = Pic("picBack0_" & m_Back_No & "_0")
            ' The far layer has its own offset pair. Its two copies cover the frame only while Px
            ' is 0 and Py lies between 0 and m_Screen_Height.
            g.DrawImage(picBacks0_0_0.Image, ch_Backs0_0_0_Px, ch_Backs0_0_0_Py, m_Screen_Width, m_Screen_Height)
            g.DrawImage(picBacks0_0_0.Image, ch_Backs0_0_0_Px, ch_Backs0_0_0_Py - m_Screen_Height, m_Screen_Width, m_Screen_Height)
            ' The near layer's picture follows m_Back_No, e.g. 3 selects picBack0_3_0, and it is
            ' drawn over the far layer.
            g.DrawImage(back, ch_Back0_0_0_Px, ch_Back0_0_0_Py, m_Screen_Width, m_Screen_Height)
            g.DrawImage(back, ch_Back0_0_0_Px, ch_Back0_0_0_Py - m_Screen_Height, m_Screen_Width, m_Screen_Height)
            ' The frame steps every 4 counts of BkfCnt1_1: counts 0-3 give picJBack0_1 and 4-7
            ' give picJBack0_2. The growth is a quarter of each difference, e.g. Sx1_1 = 40 and
            ' Sx1_2 = 0 make it 10 wider and 5 further left.
            DrawPicSized(g, Pic("picJBack0_" & (1 + ch_Back0_1_BkfCnt1_1 \ 4)), ch_Back0_1_Px, ch_Back0_1_Py, (ch_Back0_1_Sx1_1 - ch_Back0_1_Sx1_2) \ 4, (ch_Back0_1_Sy1_1 - ch_Back0_1_Sy1_2) \ 4)

            ' Drawing runs back to front, so everything drawn later in this method covers these
            ' sprites.
            For i = 0 To ch_Jiki1_1_Bkf1_1_MAX
                If ch_Jiki1_1_Bkf1_1_Active(i) = 1 Then DrawPic(g, picJiki1_Ha01.Image, ch_Jiki1_1_Bkf1_1_Px(i), ch_Jiki1_1_Bkf1_1_Py(i))
            Next
            ' Items and coins swell and shrink with their collect counter cn1_1.
            For i = 0 To ch_Teki1_1_MAX
                ' Items use column 0 and grow by the full counter in width but half in height,
                ' e.g. cn1_1 = 8 gives 8 wider, 4 taller, moved left 4 and up 2. Coins grow by
                ' half in both. The coin arrays are indexed by the enemy slot i, so they must span
                ' ch_Teki1_1_MAX by ch_CoinItem1_1_MAX.
                If ch_Item1_1_Active(i, 0) = 1 Then DrawPicSized(g, picItem1_1.Image, ch_Item1_1_x(i, 0), ch_Item1_1_y(i, 0), ch_Item1_1_cn1_1(i, 0), ch_Item1_1_cn1_1(i, 0) \ 2)
                For j = 0 To ch_CoinItem1_1_MAX
                    If ch_CoinItem1_1_Active(i, j) = 1 Then DrawPicSized(g, picItem1_2.Image, ch_CoinItem1_1_x(i, j), ch_CoinItem1_1_y(i, j), ch_CoinItem1_1_cn1_1(i, j) \ 2, ch_CoinItem1_1_cn1_1(i, j) \ 2)
                Next
            Next

            ' A hit enemy shows explosion frame BonBon_Cnt \ 2; after 20 frames it is parked the way
            ' MoveTeki1_1 parks an enemy and counted as a kill. The enemy pulse (Pulse_On) changes
            ' the size of the others about their centre.
            For i = 0 To ch_Teki1_1_MAX
                If ch_Teki1_1_Active(i) = 1 Then
                    If ch_Teki1_1_BonBon(i) = 1 Then
                        ' The frame is BonBon_Cnt \ 2 capped at 10. The count is drawn before it
                        ' is raised, so counts 0 through 20 are shown and picBakuhatu1_0 to
                        ' picBakuhatu1_10 must all exist.
                        DrawPic(g, Pic("picBakuhatu1_" & Math.Min(ch_Teki1_1_BonBon_Cnt(i) \ 2, 10)), ch_Teki1_1_Px(i), ch_Teki1_1_Py(i))
                        ch_Teki1_1_BonBon_Cnt(i) += 1
                        ' All three flags are cleared together so the slot can be reused. The kill
                        ' is counted only when the explosion ends, and because the totals are
                        ' worked out further down, TOTAL includes it on this same frame.
                        If ch_Teki1_1_BonBon_Cnt(i) > 20 Then
                            ' The / here is floating division rounded by CInt to even, e.g. a
                            ' width of 495 gives 232.5, which becomes 232.
                            ch_Teki1_1_Px(i) = CInt((m_Screen_Width - 30) / 2)
                            ch_Teki1_1_Py(i) = Er6550
                            ch_Teki1_1_Active(i) = 0
                            ch_Teki1_1_BonBon(i) = 0
                            ch_Teki1_1_BonBon_Cnt(i) = 0
                            m_Gekituisuu += 1
                        End If
                    Else
                        ' The picture follows the slot number, so slots 0 and 30 both show
                        ' picTeki1_1 and 30 pictures are needed. Since * binds tighter than \, the
                        ' change is (Pulse_On * diff) \ 2, e.g. 1 * 12 \ 2 = 6 wider. A Pulse_On
                        ' of 0 draws the normal size.
                        DrawPicSized(g, Pic("picTeki1_" & (i Mod 30 + 1)), ch_Teki1_1_Px(i), ch_Teki1_1_Py(i), Pulse_On * (ch_Teki1_1_Sx1_1(i) - ch_Teki1_1_Sx1_2(i)) \ 2, Pulse_On * (ch_Teki1_1_Sy1_1(i) - ch_Teki1_1_Sy1_2(i)) \ 2)
                    End If
                End If
            Next

            ' Enemy bullets. The groups that the ship's shots can hit burst and are parked where
            ' their own Move routine parks them.
            DrawVal(g, picZak52_M1_1_0.Image, ch_Teki1_1_M_Val1_1_0_x, ch_Teki1_1_M_Val1_1_0_y, ch_Teki1_1_M_Val1_1_0_dx, ch_Teki1_1_M_Val1_1_0_dy, ch_Teki1_1_M_Val1_1_0_active, ch_Teki1_1_M_Val1_1_0_bonbon, ch_Teki1_1_M_Val1_1_0_bonbon_cnt, (m_Screen_Width - 10) / 2, m_Screen_Height + 2550)
            ' The M groups are parked at the Double (m_Screen_Width - 10) / 2, which Option Strict
            ' Off narrows to the Integer parameter with rounding to even.
            DrawVal(g, picZak52_M1_1_0.Image, ch_Teki1_1_M_Val1_1_1_x, ch_Teki1_1_M_Val1_1_1_y, ch_Teki1_1_M_Val1_1_1_dx, ch_Teki1_1_M_Val1_1_1_dy, ch_Teki1_1_M_Val1_1_1_active, ch_Teki1_1_M_Val1_1_1_bonbon, ch_Teki1_1_M_Val1_1_1_bonbon_cnt, (m_Screen_Width - 10) / 2, m_Screen_Height + 2550)
            ' The E groups are parked at Er5550 on both axes.
            DrawVal(g, picE_Val1_1.Image, ch_Teki1_1_E_Val1_1_0_x, ch_Teki1_1_E_Val1_1_0_y, ch_Teki1_1_E_Val1_1_0_dx, ch_Teki1_1_E_Val1_1_0_dy, ch_Teki1_1_E_Val1_1_0_active, ch_Teki1_1_E_Val1_1_0_bonbon, ch_Teki1_1_E_Val1_1_0_bonbon_cnt, Er5550, Er5550)
            DrawVal(g, picE_Val1_1.Image, ch_Teki1_1_E_Val1_1_1_x, ch_Teki1_1_E_Val1_1_1_y, ch_Teki1_1_E_Val1_1_1_dx, ch_Teki1_1_E_Val1_1_1_dy, ch_Teki1_1_E_Val1_1_1_active, ch_Teki1_1_E_Val1_1_1_bonbon, ch_Teki1_1_E_Val1_1_1_bonbon_cnt, Er5550, Er5550)
            DrawVal(g, picE_Val1_1.Image, ch_Teki1_1_E_Val1_1_2_x, ch_Teki1_1_E_Val1_1_2_y, ch_Teki1_1_E_Val1_1_2_dx, ch_Teki1_1_E_Val1_1_2_dy, ch_Teki1_1_E_Val1_1_2_active, ch_Teki1_1_E_Val1_1_2_bonbon, ch_Teki1_1_E_Val1_1_2_bonbon_cnt, Er5550, Er5550)
            DrawVal(g, picE_Val1_1.Image, ch_Teki1_1_E_Val1_1_3_x, ch_Teki1_1_E_Val1_1_3_y, ch_Teki1_1_E_Val1_1_3_dx, ch_Teki1_1_E_Val1_1_3_dy, ch_Teki1_1_E_Val1_1_3_active, ch_Teki1_1_E_Val1_1_3_bonbon, ch_Teki1_1_E_Val1_1_3_bonbon_cnt, Er5550, Er5550)
            DrawVal(g, picE_Val1_1.Image, ch_Teki1_1_E_Val1_1_4_x, ch_Teki1_1_E_Val1_1_4_y, ch_Teki1_1_E_Val1_1_4_dx, ch_Teki1_1_E_Val1_1_4_dy, ch_Teki1_1_E_Val1_1_4_active, ch_Teki1_1_E_Val1_1_4_bonbon, ch_Teki1_1_E_Val1_1_4_bonbon_cnt, Er5550, Er5550)
            ' The Val36 groups are parked at -2550, -3550, the same pair PlaceBanner uses for
            ' hidden banners.
            DrawVal(g, picV36_b1_1_1.Image, ch_Teki1_1_Val36_1_1_1_x, ch_Teki1_1_Val36_1_1_1_y, ch_Teki1_1_Val36_1_1_1_dx, ch_Teki1_1_Val36_1_1_1_dy, ch_Teki1_1_Val36_1_1_1_active, ch_Teki1_1_Val36_1_1_1_bonbon, ch_Teki1_1_Val36_1_1_1_bonbon_cnt, -2550, -3550)
            DrawVal(g, picV36_b1_1_2.Image, ch_Teki1_1_Val36_1_1_2_x, ch_Teki1_1_Val36_1_1_2_y, ch_Teki1_1_Val36_1_1_2_dx, ch_Teki1_1_Val36_1_1_2_dy, ch_Teki1_1_Val36_1_1_2_active, ch_Teki1_1_Val36_1_1_2_bonbon, ch_Teki1_1_Val36_1_1_2_bonbon_cnt, -2550, -3550)
            DrawVal(g, picV36_b1_1_1.Image, ch_Teki1_1_Val36_1_1_3_x, ch_Teki1_1_Val36_1_1_3_y, ch_Teki1_1_Val36_1_1_3_dx, ch_Teki1_1_Val36_1_1_3_dy, ch_Teki1_1_Val36_1_1_3_active, ch_Teki1_1_Val36_1_1_3_bonbon, ch_Teki1_1_Val36_1_1_3_bonbon_cnt, -2550, -3550)
            DrawVal(g, picV36_b1_1_2.Image, ch_Teki1_1_Val36_1_1_4_x, ch_Teki1_1_Val36_1_1_4_y, ch_Teki1_1_Val36_1_1_4_dx, ch_Teki1_1_Val36_1_1_4_dy, ch_Teki1_1_Val36_1_1_4_active, ch_Teki1_1_Val36_1_1_4_bonbon, ch_Teki1_1_Val36_1_1_4_bonbon_cnt, -2550, -3550)
            DrawVal(g, picV36_b1_2_1.Image, ch_Teki1_1_Val36_1_2_1_x, ch_Teki1_1_Val36_1_2_1_y, ch_Teki1_1_Val36_1_2_1_dx, ch_Teki1_1_Val36_1_2_1_dy, ch_Teki1_1_Val36_1_2_1_active, ch_Teki1_1_Val36_1_2_1_bonbon, ch_Teki1_1_Val36_1_2_1_bonbon_cnt, -2550, -3550)
            DrawVal(g, picV36_b1_2_2.Image, ch_Teki1_1_Val36_1_2_2_x, ch_Teki1_1_Val36_1_2_2_y, ch_Teki1_1_Val36_1_2_2_dx, ch_Teki1_1_Val36_1_2_2_dy, ch_Teki1_1_Val36_1_2_2_active, ch_Teki1_1_Val36_1_2_2_bonbon, ch_Teki1_1_Val36_1_2_2_bonbon_cnt, -2550, -3550)
            DrawVal(g, picV36_b1_2_1.Image, ch_Teki1_1_Val36_1_2_3_x, ch_Teki1_1_Val36_1_2_3_y, ch_Teki1_1_Val36_1_2_3_dx, ch_Teki1_1_Val36_1_2_3_dy, ch_Teki1_1_Val36_1_2_3_active, ch_Teki1_1_Val36_1_2_3_bonbon, ch_Teki1_1_Val36_1_2_3_bonbon_cnt, -2550, -3550)
            DrawVal(g, picV36_b1_2_2.Image, ch_Teki1_1_Val36_1_2_4_x, ch_Teki1_1_Val36_1_2_4_y, ch_Teki1_1_Val36_1_2_4_dx, ch_Teki1_1_Val36_1_2_4_dy, ch_Teki1_1_Val36_1_2_4_active, ch_Teki1_1_Val36_1_2_4_bonbon, ch_Teki1_1_Val36_1_2_4_bonbon_cnt, -2550, -3550)
            ' The 55 groups go through the three-array overloads, chosen by array rank. These
            ' never burst or park here and are only drawn while active is 1.
            DrawVal(g, picMyshot1ygy_k1_1s.Image, ch_Teki1_1_55_Val36e_1_1_1_x, ch_Teki1_1_55_Val36e_1_1_1_y, ch_Teki1_1_55_Val36e_1_1_1_active)
            DrawVal(g, picMyshot1ygy_k1_2s.Image, ch_Teki1_1_55_Val36e_1_1_2_x, ch_Teki1_1_55_Val36e_1_1_2_y, ch_Teki1_1_55_Val36e_1_1_2_active)
            DrawVal(g, picE_Val1_1_1.Image, ch_Teki1_1_55_E_Val1_1_0_x, ch_Teki1_1_55_E_Val1_1_0_y, ch_Teki1_1_55_E_Val1_1_0_active)
            DrawVal(g, picE_Val1_1_1.Image, ch_Teki1_1_55_E_Val1_1_1_x, ch_Teki1_1_55_E_Val1_1_1_y, ch_Teki1_1_55_E_Val1_1_1_active)
            DrawVal(g, picE_Val1_1_1.Image, ch_Teki1_1_55_E_Val1_1_2_x, ch_Teki1_1_55_E_Val1_1_2_y, ch_Teki1_1_55_E_Val1_1_2_active)
            DrawVal(g, picE_Val1_1_1.Image, ch_Teki1_1_55_E_Val1_1_3_x, ch_Teki1_1_55_E_Val1_1_3_y, ch_Teki1_1_55_E_Val1_1_3_active)
            DrawVal(g, picE_Val1_1_1.Image, ch_Teki1_1_55_E_Val1_1_4_x, ch_Teki1_1_55_E_Val1_1_4_y, ch_Teki1_1_55_E_Val1_1_4_active)
            DrawVal(g, picE_Val1_1_1.Image, ch_Teki1_1_55_E_Val1_2_0_x, ch_Teki1_1_55_E_Val1_2_0_y, ch_Teki1_1_55_E_Val1_2_0_active)
            DrawVal(g, picE_Val1_1_1.Image, ch_Teki1_1_55_E_Val1_2_1_x, ch_Teki1_1_55_E_Val1_2_1_y, ch_Teki1_1_55_E_Val1_2_1_active)
            DrawVal(g, picE_Val1_1_1.Image, ch_Teki1_1_55_E_Val1_2_2_x, ch_Teki1_1_55_E_Val1_2_2_y, ch_Teki1_1_55_E_Val1_2_2_active)
            DrawVal(g, picE_Val1_1_1.Image, ch_Teki1_1_55_E_Val1_2_3_x, ch_Teki1_1_55_E_Val1_2_3_y, ch_Teki1_1_55_E_Val1_2_3_active)
            DrawVal(g, picE_Val1_1_1.Image, ch_Teki1_1_55_E_Val1_2_4_x, ch_Teki1_1_55_E_Val1_2_4_y, ch_Teki1_1_55_E_Val1_2_4_active)
            ' The ten C groups cycle through five shot pictures, so group k and group k + 5 look
            ' alike.
            DrawVal(g, picMyshot1yg.Image, ch_Teki1_1_55_C_Val1_1_0_x, ch_Teki1_1_55_C_Val1_1_0_y, ch_Teki1_1_55_C_Val1_1_0_active)
            DrawVal(g, picMyshot1ygy.Image, ch_Teki1_1_55_C_Val1_1_1_x, ch_Teki1_1_55_C_Val1_1_1_y, ch_Teki1_1_55_C_Val1_1_1_active)
            DrawVal(g, picMyshot1ygb.Image, ch_Teki1_1_55_C_Val1_1_2_x, ch_Teki1_1_55_C_Val1_1_2_y, ch_Teki1_1_55_C_Val1_1_2_active)
            DrawVal(g, picMyshot1ygg.Image, ch_Teki1_1_55_C_Val1_1_3_x, ch_Teki1_1_55_C_Val1_1_3_y, ch_Teki1_1_55_C_Val1_1_3_active)
            DrawVal(g, picMyshot1ygr.Image, ch_Teki1_1_55_C_Val1_1_4_x, ch_Teki1_1_55_C_Val1_1_4_y, ch_Teki1_1_55_C_Val1_1_4_active)
            DrawVal(g, picMyshot1yg.Image, ch_Teki1_1_55_C_Val1_1_5_x, ch_Teki1_1_55_C_Val1_1_5_y, ch_Teki1_1_55_C_Val1_1_5_active)
            DrawVal(g, picMyshot1ygy.Image, ch_Teki1_1_55_C_Val1_1_6_x, ch_Teki1_1_55_C_Val1_1_6_y, ch_Teki1_1_55_C_Val1_1_6_active)
            DrawVal(g, picMyshot1ygb.Image, ch_Teki1_1_55_C_Val1_1_7_x, ch_Teki1_1_55_C_Val1_1_7_y, ch_Teki1_1_55_C_Val1_1_7_active)
            DrawVal(g, picMyshot1ygg.Image, ch_Teki1_1_55_C_Val1_1_8_x, ch_Teki1_1_55_C_Val1_1_8_y, ch_Teki1_1_55_C_Val1_1_8_active)
            DrawVal(g, picMyshot1ygr.Image, ch_Teki1_1_55_C_Val1_1_9_x, ch_Teki1_1_55_C_Val1_1_9_y, ch_Teki1_1_55_C_Val1_1_9_active)

            ' Shots of the ship and of the four pods, each in its own shot type.
            For i = 0 To 9
                ' These shots test Active with <> 0, so any nonzero value draws. Each shooter's
                ' shot number picks the picture for all ten of its shots, and the fixed bound 9
                ' needs at least 10 elements per array.
                If ch_Jiki1_1_Shot1_1_Active(i) <> 0 Then DrawPic(g, Pic("picJiki1_1Shot1_" & ch_Jiki1_1_Shot1_1_No), ch_Jiki1_1_Shot1_1_Px(i), ch_Jiki1_1_Shot1_1_Py(i))
                If ch_Jiki1_1_Op1_1_Shot1_1_Active(i) <> 0 Then DrawPic(g, Pic("picJiki1_1Shot1_" & ch_Jiki1_1_Op1_1_Shot1_1_No), ch_Jiki1_1_Op1_1_Shot1_1_Px(i), ch_Jiki1_1_Op1_1_Shot1_1_Py(i))
                If ch_Jiki1_1_Op1_2_Shot1_1_Active(i) <> 0 Then DrawPic(g, Pic("picJiki1_1Shot1_" & ch_Jiki1_1_Op1_2_Shot1_1_No), ch_Jiki1_1_Op1_2_Shot1_1_Px(i), ch_Jiki1_1_Op1_2_Shot1_1_Py(i))
                If ch_Jiki1_1_Op1_3_Shot1_1_Active(i) <> 0 Then DrawPic(g, Pic("picJiki1_1Shot1_" & ch_Jiki1_1_Op1_3_Shot1_1_No), ch_Jiki1_1_Op1_3_Shot1_1_Px(i), ch_Jiki1_1_Op1_3_Shot1_1_Py(i))
                If ch_Jiki1_1_Op1_4_Shot1_1_Active(i) <> 0 Then DrawPic(g, Pic("picJiki1_1Shot1_" & ch_Jiki1_1_Op1_4_Shot1_1_No), ch_Jiki1_1_Op1_4_Shot1_1_Px(i), ch_Jiki1_1_Op1_4_Shot1_1_Py(i))
            Next
            ' Pods are drawn only for ship 2, alternating two pictures. Their shots above are
            ' drawn for any ship whenever they are active.
            If m_Jiki_No = 2 Then
                If ch_Jiki1_1_Op1_1_Active = 1 Then DrawPic(g, picJiki1_Tu01.Image, ch_Jiki1_1_Op1_1_Px, ch_Jiki1_1_Op1_1_Py)
                If ch_Jiki1_1_Op1_2_Active = 1 Then DrawPic(g, picJiki1_Tu02.Image, ch_Jiki1_1_Op1_2_Px, ch_Jiki1_1_Op1_2_Py)
                If ch_Jiki1_1_Op1_3_Active = 1 Then DrawPic(g, picJiki1_Tu01.Image, ch_Jiki1_1_Op1_3_Px, ch_Jiki1_1_Op1_3_Py)
                If ch_Jiki1_1_Op1_4_Active = 1 Then DrawPic(g, picJiki1_Tu02.Image, ch_Jiki1_1_Op1_4_Px, ch_Jiki1_1_Op1_4_Py)
            End If

            ' The tilt counters narrow the ship about its centre; a hit plays the explosion over it.
            If ch_Jiki1_1_Active = 1 Then
                ' Unary minus binds before \, so the height change is (-(sum)) \ 2, truncated
                ' toward zero. For example, Sx1_1 = 4 and Sx1_2 = 2 give dw = -6, making the
                ' sprite 6 narrower and moving it 3 right.
                DrawPicSized(g, Pic("picJiki1_" & m_Jiki_No), ch_Jiki1_1_Px, ch_Jiki1_1_Py, -(ch_Jiki1_1_Sx1_1 + ch_Jiki1_1_Sx1_2), -(ch_Jiki1_1_Sy1_1 + ch_Jiki1_1_Sy1_2) \ 2)
                If ch_Jiki1_1_BonBon = 1 Then
                    ' The explosion is a fixed 50x50, 25 pixels below Py. The counter is reset
                    ' after count 20, but ch_Jiki1_1_Active is left as it is.
                    g.DrawImage(Pic("picBakuhatu1_" & Math.Min(ch_Jiki1_1_BonBon_Cnt \ 2, 10)), ch_Jiki1_1_Px, ch_Jiki1_1_Py + 25, 50, 50)
                    ch_Jiki1_1_BonBon_Cnt += 1
                    If ch_Jiki1_1_BonBon_Cnt > 20 Then ch_Jiki1_1_BonBon = 0 : ch_Jiki1_1_BonBon_Cnt = 0
                End If
            End If

            ' Laser segments, turned by their rot angle about their centre.
            For i = 0 To 95
                ' The picture depends on row parity: with m_Laser_On_No = 2, even rows use
                ' picLmis0_3 and odd rows picLmis0_4. The fixed bounds need the ray arrays to be
                ' at least 96 by 21.
                Dim lm As Image = Pic("picLmis0_" & (2 * m_Laser_On_No - 1 + i Mod 2))
                For j = 0 To 20
                    If sp_bl_1y_Ray2_ww1_active(i, j) = 1 Then
                        ' Translating and then rotating turns the segment about (x, y), and
                        ' drawing at minus half its size centres it there. ResetTransform must
                        ' follow each segment, or the next translation would stack on this one and
                        ' every later sprite would be turned.
                        g.TranslateTransform(sp_bl_1y_Ray2_ww1_x(i, j), sp_bl_1y_Ray2_ww1_y(i, j))
                        g.RotateTransform(sp_bl_1y_Ray2_ww1_rot(i, j))
                        DrawPic(g, lm, -lm.Width \ 2, -lm.Height \ 2)
                        g.ResetTransform()
                    End If
                Next
            Next

            ' Each active lock shows its mark and its label 50 pixels to the right. Once its cnt
            ' reaches 13, a second line is added 14 pixels below the label.
            If m_Lock_On = 1 Then
                For i = 0 To ch_Teki1_1_MAX
                    If ch_Jiki1_1_Lock1_1_Active(i) = 1 Then
                        DrawPic(g, Pic("picLockMk1_" & m_Lock_On_No), ch_Jiki1_1_Lock1_1_x(i), ch_Jiki1_1_Lock1_1_y(i))
                        DrawPic(g, Pic("picLockMk1_" & m_Lock_On_No & "_Txt1_1"), ch_Jiki1_1_Lock1_1_x(i) + 50, ch_Jiki1_1_Lock1_1_y(i))
                        If ch_Jiki1_1_Lock1_1_cnt(i) >= 13 Then DrawPic(g, picLockMk1_1_Txt1_2.Image, ch_Jiki1_1_Lock1_1_x(i) + 50, ch_Jiki1_1_Lock1_1_y(i) + 14)
                    End If
                Next
            End If

            ' Banners: GameStart during the ship's entry, Warning until enemy 55 comes in at 2890,
            ' GameClear during the exit. GameOver keeps the place InitData1_1 parked it at.
            PlaceBanner(ch_GameStart1_1_Px, ch_GameStart1_1_Py, picGameStart1_1.Image, m_GameTime >= 201 And m_GameTime <= 290)
            ' The windows are GameStart 201-290 inclusive, Warning 2790-2889 and GameClear
            ' 3901-4000. Outside its window a banner is moved to -2550, -3550, and the four draws
            ' below then run unconditionally at whatever place was set.
            PlaceBanner(ch_Warning1_1_Px, ch_Warning1_1_Py, picWarning1_1.Image, m_GameTime >= 2790 And m_GameTime < 2890)
            PlaceBanner(ch_GameClear1_1_Px, ch_GameClear1_1_Py, picGameClear1_1.Image, m_GameTime >= 3901 And m_GameTime <= 4000)
            DrawPic(g, picGameStart1_1.Image, ch_GameStart1_1_Px, ch_GameStart1_1_Py)
            DrawPic(g, picWarning1_1.Image, ch_Warning1_1_Px, ch_Warning1_1_Py)
            DrawPic(g, picGameClear1_1.Image, ch_GameClear1_1_Px, ch_GameClear1_1_Py)
            ' GameOver is not placed here, so it shows wherever its coordinates were last set.
            DrawPic(g, picGameOver1_1.Image, ch_GameOver1_1_Px, ch_GameOver1_1_Py)

            ' The overlay is stretched over the whole frame after every sprite, so it covers them,
            ' and the text drawn after it stays on top.
            g.DrawImage(picLayerImage1_1.Image, 0, 0, m_Screen_Width, m_Screen_Height)
            ' TOTAL is worked out again every frame from the three counters.
            m_Totalsuu = m_Gekituisuu + m_Itemusuu + m_CoinItemusuu
            g.DrawString("SCORE " & m_Score & "   HI-SCORE " & m_HiScore, Me.Font, Brushes.White, 8, 8)
            g.DrawString("KILLS " & m_Gekituisuu & "   ITEMS " & m_Itemusuu & "   COINS " & m_CoinItemusuu & "   TOTAL " & m_Totalsuu, Me.Font, Brushes.White, 8, 28)
        End If

        g.Dispose()
        ' The rotation comes after the text and overlay, so they turn too. Rotate90FlipNone swaps
        ' width and height, so layout 2 shows an m_Screen_Height-wide image.
        If Layout_No = 2 Then bmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
        ' The old image is disposed only after the new one is assigned, so the box is not left
        ' holding a disposed image. On the first call old is Nothing.
        Dim old As Image = PicOnScreen1.Image
        PicOnScreen1.Image = bmp
        If old IsNot Nothing Then old.Dispose()
    End Sub

    ''' <summary>The sprite held by the picture box of that name.</summary>
    Private Function Pic(ByVal name As String) As Image
        ' Controls(name) searches only the form's direct children by Name and returns Nothing when
        ' none matches, which makes .Image throw. Every name built from a counter in DisplayImage
        ' depends on this lookup.
        Return CType(Me.Controls(name), PictureBox).Image
    End Function

    Private Sub DrawPic(ByVal g As Graphics, ByVal img As Image, ByVal x As Integer, ByVal y As Integer)
        ' Passing the width and height draws at pixel size; DrawImage with only a position would
        ' scale by the image's resolution.
        g.DrawImage(img, x, y, img.Width, img.Height)
    End Sub

    ''' <summary>Draws the sprite dw wider and dh taller, about its centre.</summary>
    Private Sub DrawPicSized(ByVal g As Graphics, ByVal img As Image, ByVal x As Integer, ByVal y As Integer, ByVal dw As Integer, ByVal dh As Integer)
        ' The draw is skipped when either side would be 0 or less, e.g. a 20-wide sprite with dw =
        ' -24. Because \ truncates toward zero, dw = -5 moves x right by 2 and makes the sprite 5
        ' narrower.
        If img.Width + dw > 0 And img.Height + dh > 0 Then g.DrawImage(img, x - dw \ 2, y - dh \ 2, img.Width + dw, img.Height + dh)
    End Sub

    ''' <summary>
    ''' Draws one enemy bullet group. A bullet with bonbon 1 shows the burst sprites instead and
    ''' after 6 frames is parked at parkX, parkY with its flags cleared.
    ''' </summary>
    Private Sub DrawVal(ByVal g As Graphics, ByVal img As Image, ByVal x(,) As Integer, ByVal y(,) As Integer, ByVal dx(,) As Integer, ByVal dy(,) As Integer, ByVal active(,) As Integer, ByVal bonbon(,) As Integer, ByVal bonbon_cnt(,) As Integer, ByVal parkX As Integer, ByVal parkY As Integer)
        ' Bounds come from x alone, so y, dx, dy, active, bonbon and bonbon_cnt must be at least
        ' as large. Arrays are references even when passed ByVal, so the writes below change the
        ' caller's state.
        For i As Integer = 0 To x.GetUpperBound(0)
            For j As Integer = 0 To x.GetUpperBound(1)
                If active(i, j) = 1 Then
                    If bonbon(i, j) = 1 Then
                        ' Counts 0-2 show picZsBon_h13 and 3-5 show picZsBon_h14. At 6 the bullet
                        ' is parked with its speed zeroed, so six burst frames are drawn.
                        DrawPic(g, If(bonbon_cnt(i, j) < 3, picZsBon_h13.Image, picZsBon_h14.Image), x(i, j), y(i, j))
                        bonbon_cnt(i, j) += 1
                        If bonbon_cnt(i, j) >= 6 Then
                            x(i, j) = parkX
                            y(i, j) = parkY
                            dx(i, j) = 0
                            dy(i, j) = 0
                            active(i, j) = 0
                            bonbon(i, j) = 0
                            bonbon_cnt(i, j) = 0
                        End If
                    Else
                        DrawPic(g, img, x(i, j), y(i, j))
                    End If
                End If
            Next
        Next
    End Sub

    Private Sub DrawVal(ByVal g As Graphics, ByVal img As Image, ByVal x(,) As Integer, ByVal y(,) As Integer, ByVal active(,) As Integer)
        ' Bounds again come from x, so y and active must be at least as large.
        For i As Integer = 0 To x.GetUpperBound(0)
            For j As Integer = 0 To x.GetUpperBound(1)
                If active(i, j) = 1 Then DrawPic(g, img, x(i, j), y(i, j))
            Next
        Next
    End Sub

    Private Sub DrawVal(ByVal g As Graphics, ByVal img As Image, ByVal x() As Integer, ByVal y() As Integer, ByVal active() As Integer)
        For i As Integer = 0 To x.GetUpperBound(0)
            If active(i) = 1 Then DrawPic(g, img, x(i), y(i))
        Next
    End Sub

    ''' <summary>
    ''' The coordinates are ByRef so the caller's banner position is written. Integer centring
    ''' gives, for example, a 480 frame and a 201 banner px = 139.
    ''' </summary>
    Private Sub PlaceBanner(ByRef px As Integer, ByRef py As Integer, ByVal img As Image, ByVal show As Boolean)
        If show Then
            px = (m_Screen_Width - img.Width) \ 2
            py = (m_Screen_Height - img.Height) \ 2
        Else
            px = -2550
            py = -3550
        End If
    End Sub
End Class
