' Sets up the main game form when it loads: it sizes, centers and shows the window, places the
' PicOnScreen1 drawing area, then fills every sprite, background and text PictureBox from image
' files under the images folder. Only after all of those loads finish does it enable Timer1 and
' start the looping background music. Every file is opened by a path relative to the process
' working directory, so running from any other folder makes the first Image.FromFile throw. Option
' Strict Off lets narrowing conversions such as the Size assigned to the Location property below
' compile without a cast.
Option Strict Off
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "宣言部"
#End Region
#Region "メソッド部"
#Region "フォームロード"
    ''' <summary>
    ''' Load handler and the form's only setup step. The order matters: any Image.FromFile failure
    ''' throws out of this method, so Timer1 stays disabled and no music plays.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '画面サイズ
        Me.Size = New Size(566, 740)

        '画面を座標の位置に指定
        Me.StartPosition = FormStartPosition.CenterScreen

        ' Showing the form now puts the sized, centered window on screen before the long run of
        ' file loads that follows. StartPosition was set just above so it is in force for this
        ' first Show. The PicOnScreen1 Location below is given a Size of 0 by 0, which Option
        ' Strict Off converts to the Point (0, 0).
        Me.Show()

        'メイン画面の位置と大きさの設定
        PicOnScreen1.Location = New Size(0, 0)
        ' Me.Size is the outer window size, frame and title bar included. That leaves 566 - 550 =
        ' 16 by 740 - 720 = 20 pixels around this 550 x 720 screen box.
        PicOnScreen1.Size = New Size(m_Screen_Width, m_Screen_Height)

        '背景画像を設定
        Me.BackgroundImage = Image.FromFile("images/img61kb1.jpg")

#Region "背景のPicBoxにimgセット(Index順)"
        ' Each Image.FromFile returns a new Image and keeps its file open until that Image is
        ' disposed, so these files cannot be replaced while the game runs.
        picTitle01.Image = Image.FromFile("images/Op1.png")
        picJikiSelect1_1.Image = Image.FromFile("images/Jiki_Select1_1.png")
        picJikiSelect1_2.Image = Image.FromFile("images/Jiki_Select1_2.png")
        picBacks0_0_0.Image = Image.FromFile("images/Backs0_0_0.png")
        picBack0_0_7.Image = Image.FromFile("images/Back0_0_7.png")
        picBack0_1_0.Image = Image.FromFile("images/Back0_1_0.png")
        picBack0_2_0.Image = Image.FromFile("images/Back0_2_0.png")
        picBack0_3_0.Image = Image.FromFile("images/Back0_3_0.png")
        picBack0_3_0_s.Image = Image.FromFile("images/Back0_3_0_s.png")
        picBack0_3_0_s0_2.Image = Image.FromFile("images/Back0_3_0_s0_2.png")
        picBack0_3_0_s0_3.Image = Image.FromFile("images/Back0_3_0_s0_3.png")
        picBack0_3_0_s0_4.Image = Image.FromFile("images/Back0_3_0_s0_4.png")
        picBack0_4_0.Image = Image.FromFile("images/Back0_4_0.png")
        picBack0_5_0.Image = Image.FromFile("images/Back0_5_0.png")
        picBack0_6_0.Image = Image.FromFile("images/Back0_6_0.png")
        picBack0_7_0.Image = Image.FromFile("images/Back0_7_0.png")
        picBack0_8_0.Image = Image.FromFile("images/Back0_8_0.png")
        picBack0_9_0.Image = Image.FromFile("images/Back0_9_0.png")
        picBack0_10_0.Image = Image.FromFile("images/Back0_10_0.png")
        picBack0_11_0.Image = Image.FromFile("images/Back0_11_0.png")
        picBack0_12_0.Image = Image.FromFile("images/Back0_12_0.png")
        ' The picJBack0_n boxes take the Jiki1_1_Back1_n files, so their suffix 1 to 3 matches the
        ' file's last number.
        picJBack0_1.Image = Image.FromFile("images/Jiki1_1_Back1_1.png")
        picJBack0_2.Image = Image.FromFile("images/Jiki1_1_Back1_2.png")
        picJBack0_3.Image = Image.FromFile("images/Jiki1_1_Back1_3.png")

#End Region

#Region "自機・爆発globalPic・アイテムのPicBoxにimgセット(Index順)"
        ' Player, player shot and explosion images. The Myshot1yg variants differ only in their
        ' last letter, and each goes to the box with the same suffix.
        picJiki1_Ha01.Image = Image.FromFile("images/Jiki1_Ha01.png")
        picJiki1_Tu01.Image = Image.FromFile("images/Jiki1_Tu01.png")
        picJiki1_Tu02.Image = Image.FromFile("images/Jiki1_Tu02.png")
        picJiki1_1.Image = Image.FromFile("images/Jiki1.png")
        picJiki1_2.Image = Image.FromFile("images/Jiki2.png")
        picMyshot1yg.Image = Image.FromFile("images/Myshot1yg.png")
        picMyshot1ygy.Image = Image.FromFile("images/Myshot1ygy.png")
        picMyshot1ygb.Image = Image.FromFile("images/Myshot1ygb.png")
        picMyshot1ygg.Image = Image.FromFile("images/Myshot1ygg.png")
        picMyshot1ygr.Image = Image.FromFile("images/Myshot1ygr.png")
        ' Boxes 1 to 10 take ZBon1 to ZBon10 in step. Box 0 also loads ZBon1, as its own Image, so
        ' frames 0 and 1 show the same picture.
        picBakuhatu1_0.Image = Image.FromFile("images/ZBon1.png")
        picBakuhatu1_1.Image = Image.FromFile("images/ZBon1.png")
        picBakuhatu1_2.Image = Image.FromFile("images/ZBon2.png")
        picBakuhatu1_3.Image = Image.FromFile("images/ZBon3.png")
        picBakuhatu1_4.Image = Image.FromFile("images/ZBon4.png")
        picBakuhatu1_5.Image = Image.FromFile("images/ZBon5.png")
        picBakuhatu1_6.Image = Image.FromFile("images/ZBon6.png")
        picBakuhatu1_7.Image = Image.FromFile("images/ZBon7.png")
        picBakuhatu1_8.Image = Image.FromFile("images/ZBon8.png")
        picBakuhatu1_9.Image = Image.FromFile("images/ZBon9.png")
        picBakuhatu1_10.Image = Image.FromFile("images/ZBon10.png")
#End Region

#Region "自機ショットのPicBoxにimgセット(Index順)"
        ' The two ZsBon boxes and Zbak00 keep their file names unchanged.
        picZsBon_h13.Image = Image.FromFile("images/ZsBon_h13.png")
        picZsBon_h14.Image = Image.FromFile("images/ZsBon_h14.png")
        picZbak00.Image = Image.FromFile("images/Zbak00.png")
        ' picJiki1_1Shot1_n loads Jiki1_1_Shot1_n_R1_1 for n from 1 to 13. Adding a frame needs
        ' both a new PictureBox on the form and a matching file.
        picJiki1_1Shot1_1.Image = Image.FromFile("images/Jiki1_1_Shot1_1_R1_1.png")
        picJiki1_1Shot1_2.Image = Image.FromFile("images/Jiki1_1_Shot1_2_R1_1.png")
        picJiki1_1Shot1_3.Image = Image.FromFile("images/Jiki1_1_Shot1_3_R1_1.png")
        picJiki1_1Shot1_4.Image = Image.FromFile("images/Jiki1_1_Shot1_4_R1_1.png")
        picJiki1_1Shot1_5.Image = Image.FromFile("images/Jiki1_1_Shot1_5_R1_1.png")
        picJiki1_1Shot1_6.Image = Image.FromFile("images/Jiki1_1_Shot1_6_R1_1.png")
        picJiki1_1Shot1_7.Image = Image.FromFile("images/Jiki1_1_Shot1_7_R1_1.png")
        picJiki1_1Shot1_8.Image = Image.FromFile("images/Jiki1_1_Shot1_8_R1_1.png")
        picJiki1_1Shot1_9.Image = Image.FromFile("images/Jiki1_1_Shot1_9_R1_1.png")
        picJiki1_1Shot1_10.Image = Image.FromFile("images/Jiki1_1_Shot1_10_R1_1.png")
        picJiki1_1Shot1_11.Image = Image.FromFile("images/Jiki1_1_Shot1_11_R1_1.png")
        picJiki1_1Shot1_12.Image = Image.FromFile("images/Jiki1_1_Shot1_12_R1_1.png")
        picJiki1_1Shot1_13.Image = Image.FromFile("images/Jiki1_1_Shot1_13_R1_1.png")
#End Region

#Region "ロックマーカー・上部ゲージ・EvalのPicBoxにimgセット(Index順)"
        ' Three lock markers, each with a text image whose Lc1_n number matches the box number.
        picLockMk1_1.Image = Image.FromFile("images/Jiki1_Lc1_1.png")
        picLockMk1_2.Image = Image.FromFile("images/Jiki1_Lc1_2.png")
        picLockMk1_3.Image = Image.FromFile("images/Jiki1_Lc1_3.png")
        picLockMk1_1_Txt1_1.Image = Image.FromFile("images/Jiki1_Lc1_1_tx1_1.png")
        picLockMk1_2_Txt1_1.Image = Image.FromFile("images/Jiki1_Lc1_2_tx1_1.png")
        picLockMk1_3_Txt1_1.Image = Image.FromFile("images/Jiki1_Lc1_3_tx1_1.png")
        ' This Txt1_2 box loads the Lcp1_1 file, not an Lc1 file like the three above.
        picLockMk1_1_Txt1_2.Image = Image.FromFile("images/Jiki1_Lcp1_1_tx1_1.png")

        ' picLmis0_n loads Lmis0_n for n from 1 to 6.
        picLmis0_1.Image = Image.FromFile("images/Lmis0_1.png")
        picLmis0_2.Image = Image.FromFile("images/Lmis0_2.png")
        picLmis0_3.Image = Image.FromFile("images/Lmis0_3.png")
        picLmis0_4.Image = Image.FromFile("images/Lmis0_4.png")
        picLmis0_5.Image = Image.FromFile("images/Lmis0_5.png")
        picLmis0_6.Image = Image.FromFile("images/Lmis0_6.png")

#End Region

#Region "敵画像のPicBoxにimgセット(Index順)"
        ' picTeki1_n loads Zak n_1 for n from 1 to 30, so the box suffix is also the Zak number.
        ' For example, picTeki1_12 gets Zak12_1.png.
        picTeki1_1.Image = Image.FromFile("images/Zak1_1.png")
        picTeki1_2.Image = Image.FromFile("images/Zak2_1.png")
        picTeki1_3.Image = Image.FromFile("images/Zak3_1.png")
        picTeki1_4.Image = Image.FromFile("images/Zak4_1.png")
        picTeki1_5.Image = Image.FromFile("images/Zak5_1.png")
        picTeki1_6.Image = Image.FromFile("images/Zak6_1.png")
        picTeki1_7.Image = Image.FromFile("images/Zak7_1.png")
        picTeki1_8.Image = Image.FromFile("images/Zak8_1.png")
        picTeki1_9.Image = Image.FromFile("images/Zak9_1.png")
        picTeki1_10.Image = Image.FromFile("images/Zak10_1.png")
        picTeki1_11.Image = Image.FromFile("images/Zak11_1.png")
        picTeki1_12.Image = Image.FromFile("images/Zak12_1.png")
        picTeki1_13.Image = Image.FromFile("images/Zak13_1.png")
        picTeki1_14.Image = Image.FromFile("images/Zak14_1.png")
        picTeki1_15.Image = Image.FromFile("images/Zak15_1.png")
        picTeki1_16.Image = Image.FromFile("images/Zak16_1.png")
        picTeki1_17.Image = Image.FromFile("images/Zak17_1.png")
        picTeki1_18.Image = Image.FromFile("images/Zak18_1.png")
        picTeki1_19.Image = Image.FromFile("images/Zak19_1.png")
        picTeki1_20.Image = Image.FromFile("images/Zak20_1.png")
        picTeki1_21.Image = Image.FromFile("images/Zak21_1.png")
        picTeki1_22.Image = Image.FromFile("images/Zak22_1.png")
        picTeki1_23.Image = Image.FromFile("images/Zak23_1.png")
        picTeki1_24.Image = Image.FromFile("images/Zak24_1.png")
        picTeki1_25.Image = Image.FromFile("images/Zak25_1.png")
        picTeki1_26.Image = Image.FromFile("images/Zak26_1.png")
        picTeki1_27.Image = Image.FromFile("images/Zak27_1.png")
        picTeki1_28.Image = Image.FromFile("images/Zak28_1.png")
        picTeki1_29.Image = Image.FromFile("images/Zak29_1.png")
        picTeki1_30.Image = Image.FromFile("images/Zak30_1.png")

        ' This box falls outside the 1 to 30 numbering above. It keeps its file's full name.
        picZak52_M1_1_0.Image = Image.FromFile("images/Zak52_M1_1_0.png")
#End Region

#Region "敵ショット・Evaluation・ステップアップ・アイテムのPicBoxにimgセット(Index順)"
        ' The two k1 boxes load the k1_1s and k1_2s files in order.
        picMyshot1ygy_k1_1s.Image = Image.FromFile("images/Myshot1ygy_k1_1s.png")
        picMyshot1ygy_k1_2s.Image = Image.FromFile("images/Myshot1ygy_k1_2s.png")

        'Ｅｖａｌ
        picE_Val1_1.Image = Image.FromFile("images/E_Val1_1.png")
        ' The second Eval box adds a trailing _1 to the first file's name.
        picE_Val1_1_1.Image = Image.FromFile("images/E_Val1_1_1.png")

        'ステップアップ
        picV36_b1_1_1.Image = Image.FromFile("images/V36_b_1_1_1.png")
        ' The V36 box names drop the underscore after "b" that the file names keep. For example,
        ' picV36_b1_1_2 loads V36_b_1_1_2.png.
        picV36_b1_1_2.Image = Image.FromFile("images/V36_b_1_1_2.png")
        picV36_b1_2_1.Image = Image.FromFile("images/V36_b_1_2_1.png")
        picV36_b1_2_2.Image = Image.FromFile("images/V36_b_1_2_2.png")

        'アイテム
        picItem1_1.Image = Image.FromFile("images/Item1_1.png")
        ' Two item images, numbered the same in box and file.
        picItem1_2.Image = Image.FromFile("images/Item1_2.png")

#End Region

#Region "レイヤーイメージのPicBoxにimgセット"
        ' A single layer image. The box name and file name share no number.
        picLayerImage1_1.Image = Image.FromFile("images/LayerCg14.png")
#End Region

#Region "テキストのPicBoxにimgセット(一枚絵)"

        ' Four single text images. After these, the background music starts with
        ' AudioPlayMode.BackgroundLoop, which returns at once and repeats the wav until it is
        ' stopped or another My.Computer.Audio.Play call replaces it.
        picGameStart1_1.Image = Image.FromFile("images/Text_GameStart_1_1.png")
        picWarning1_1.Image = Image.FromFile("images/Text_Warning_1_1.png")
        picGameClear1_1.Image = Image.FromFile("images/Text_GameClear_1_1.png")
        ' This is the last image load. Only if every load above succeeded do Timer1 and the music
        ' start.
        picGameOver1_1.Image = Image.FromFile("images/Text_GameOver_1_1.png")

#End Region
        'タイマー処理開始
        Timer1.Enabled = True

        'BGM読み込み
        My.Computer.Audio.Play("sound/bgm01.wav", AudioPlayMode.BackgroundLoop)
    End Sub
#End Region
#Region "☆メソッド"

#End Region
#End Region
End Class
