' Loads the form's sprites, backgrounds, title art and other pictures from the images folder into
' picture boxes when the form loads, then starts a looping background track and enables Timer1.
' The handler runs on the UI thread in a single pass, with two fixed ends: the form is shown first
' and the timer is switched on last. Any missing or unreadable file stops the handler at that
' line, so the music never starts and Timer1 is never enabled. The track is played with
' BackgroundLoop, which returns at once and repeats the sound until audio playback is stopped.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form's Load event fires, which happens before the form is first
    ''' displayed; calling Show here makes the window visible at once, so it is already on screen
    ''' while the handler reads the image files.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Show()

        'タイトルLOGO
        picTitle01.Image = Image.FromFile("images/Title0y.png")
        picTitle02.Image = Image.FromFile("images/Title1y.png")
        picTitle03.Image = Image.FromFile("images/Title00y.png")
        picTitle04.Image = Image.FromFile("images/Title01y.png")
        picTitle05.Image = Image.FromFile("images/Title000y.png")
        picTitle06.Image = Image.FromFile("images/Title001y.png")
        picTitle07.Image = Image.FromFile("images/Title0000y.png")

        '背景
        picBack1_0.Image = Image.FromFile("images/Back0yw.png")
        picBack1_1.Image = Image.FromFile("images/Back1_1yw.png")
        picBack1_2.Image = Image.FromFile("images/Back1_2yw.png")
        picBack1_3.Image = Image.FromFile("images/Back2_1yw.png")
        picBack1_4.Image = Image.FromFile("images/Back3_1yw.png")

        '背景_1_2
        '物
        picBack1_0_Ob1_1.Image = Image.FromFile("images/Back1_0yw_Ob1_1.png")
        picBack1_1_Ob1_1.Image = Image.FromFile("images/Back1_1yw_Ob1_1.png")

        'パターン等
        picBack1_2_Ptn1_1.Image = Image.FromFile("images/Back1_2yw_Ptn1_1.png")
        picBack1_2_Ptn1_2.Image = Image.FromFile("images/Back1_2yw_Ptn1_2.png")
        picBack1_2_Ptn2_1.Image = Image.FromFile("images/Back1_2yw_Ptn2_1.png")
        picBack1_2_Ptn2_2.Image = Image.FromFile("images/Back1_2yw_Ptn2_2.png")

        '自機
        picJiki1_1_Bk1_1.Image = Image.FromFile("images/J_Back1_1.png")
        picJiki1_1.Image = Image.FromFile("images/MyJet1y.png")
        picJiki1_2.Image = Image.FromFile("images/MyJet2y.png")
        ' This line and the next read the same file, but each FromFile call creates its own Image
        ' object, so the two boxes do not share one bitmap and can be changed or disposed
        ' separately.
        picJiki1_1_Op1_1.Image = Image.FromFile("images/MyJet1y_op1.png")
        picJiki1_2_Op1_1.Image = Image.FromFile("images/MyJet1y_op1.png")

        '自機のショット
        picJiki1_1Shot1_1.Image = Image.FromFile("images/MyShot1y.png")
        picJiki1_1Shot1_2.Image = Image.FromFile("images/MyShot2y.png")
        picJiki1_1Shot1_3.Image = Image.FromFile("images/MyShot3y.png")
        picJiki1_1Shot1_4.Image = Image.FromFile("images/MyShot4y.png")
        picJiki1_1Shot1_5.Image = Image.FromFile("images/MyShot5y.png")
        picJiki1_1Shot1_6.Image = Image.FromFile("images/MyShot6y.png")
        picJ_Laser1_4.Image = Image.FromFile("images/J_Laser1_4.png")

        'オーバープリント分
        picMyshot1yg.Image = Image.FromFile("images/Myshot1yg.png")                 '青+黄
        picMyshot1ygb.Image = Image.FromFile("images/Myshot1ygb.png")
        picMyshot1ygy.Image = Image.FromFile("images/Myshot1ygy.png")

        picMyshot1ygg.Image = Image.FromFile("images/Myshot1ygg.png")

        'マルチ時のショットの削りカス
        picMyshot1yg_k1_1.Image = Image.FromFile("images/Myshot1yg_k1_1.png")       '黄+青
        picMyshot1yg_k1_2.Image = Image.FromFile("images/Myshot1yg_k1_2.png")

        '自機の根もと
        picMyshot1ygr_k1_1.Image = Image.FromFile("images/Myshot1ygr_k1_1.png")
        picMyshot1ygr_k1_2.Image = Image.FromFile("images/Myshot1ygr_k1_2.png")
        picMyshot1ygb_k1_1.Image = Image.FromFile("images/Myshot1ygb_k1_1.png")    '赤+黄青

        picMyshot1ygy_k1_1.Image = Image.FromFile("images/Myshot1ygy_k1_1.png")   '黄
        '自機の上下にセットするやーつ
        picM_Val1_1.Image = Image.FromFile("images/M_Val1_1.png")
        picM_Val1_2.Image = Image.FromFile("images/M_Val1_2.png")

        '敵の根もと
        picE_Val1_1.Image = Image.FromFile("images/E_Val1_1.png")

        '敵
        picTeki1_1.Image = Image.FromFile("images/Zak1y.png")
        ' The enemy boxes numbered 2 to 5 take files whose names run in sequence, with the fifth
        ' using a variant of the fourth's file; keep box and file pairings aligned if frames are
        ' added.
        picTeki1_2.Image = Image.FromFile("images/Tzak1y.png")
        picTeki1_3.Image = Image.FromFile("images/Tzak2y.png")
        picTeki1_4.Image = Image.FromFile("images/Tzak3y.png")
        picTeki1_5.Image = Image.FromFile("images/Tzak3ym.png")

        'オプション
        picTzak_Op1_1.Image = Image.FromFile("images/Tzak_option1.png")
        picTzak_Op1_2.Image = Image.FromFile("images/Tzak_option2.png")
        picTzak_Op1_3.Image = Image.FromFile("images/Tzak_option3.png")
        picTzak_Op1_4.Image = Image.FromFile("images/Tzak_option4.png")

        'オプション0
        picTzak_Zero1_1.Image = Image.FromFile("images/Tzak_zero1.png")
        picTzak_Zero1_2.Image = Image.FromFile("images/Tzak_zero2.png")
        picTzak_Zero1_3.Image = Image.FromFile("images/Tzak_zero3.png")

        '爆発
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

        'ボス
        picZayBon3.Image = Image.FromFile("images/ZayBon3.png")
        picZayBonG1.Image = Image.FromFile("images/ZayBonG1.png")

        'レーザー
        picB_Laser1_4.Image = Image.FromFile("images/B_Laser1_4.png")
        picB_Laser1_5.Image = Image.FromFile("images/B_Laser1_5.png")
        picB_Laser1_6.Image = Image.FromFile("images/B_Laser1_6.png")

        'L_val
        picL_Val1_8_b_1_1_0.Image = Image.FromFile("images/L_Val1_8_b_1_1_0.png")
        picL_Val1_8_b_1_1_1.Image = Image.FromFile("images/L_Val1_8_b_1_1_1.png")
        picL_Val1_8_b_1_1_2.Image = Image.FromFile("images/L_Val1_8_b_1_1_2.png")
        picL_Val1_8_b_1_1_3.Image = Image.FromFile("images/L_Val1_8_b_1_1_3.png")
        picL_Val1_8_b_1_1_4.Image = Image.FromFile("images/L_Val1_8_b_1_1_4.png")
        picL_Val1_8_b_1_1_5.Image = Image.FromFile("images/L_Val1_8_b_1_1_5.png")
        picL_Val1_8_b_1_1_6.Image = Image.FromFile("images/L_Val1_8_b_1_1_6.png")
        picL_Val1_8_b_1_1_7.Image = Image.FromFile("images/L_Val1_8_b_1_1_7.png")
        picL_Val1_8_b_1_1_8.Image = Image.FromFile("images/L_Val1_8_b_1_1_8.png")

        '敵
        picZak52_M1_1_0.Image = Image.FromFile("images/Zak52_M1_1_0.png")

        picV36_B_1_1.Image = Image.FromFile("images/V36_b_1_1.png")
        picV36_B_1_2.Image = Image.FromFile("images/V36_b_1_2.png")

        'パワーカプセル・ピックアップ
        picCoin1_1.Image = Image.FromFile("images/Coin1_1.png")
        ' Two item boxes load two separate files. An item image added later needs a new box and a
        ' new line here, because nothing in the handler discovers files on its own.
        picItem1_1.Image = Image.FromFile("images/Item1_1.png")
        picItem1_2.Image = Image.FromFile("images/Item1_2.png")

        '警告・ＯＫ
        picStart1_1.Image = Image.FromFile("images/Start1.png")

        picWarning1_1.Image = Image.FromFile("images/Zero2o1.png")
        ' This is the last image load. Only after it does the handler start the music and enable
        ' Timer1, so the first timer tick never finds a picture box without its image.
        picClear1_1.Image = Image.FromFile("images/Allc1.png")

        'BGM
        My.Computer.Audio.Play("sound/bgm01.wav", AudioPlayMode.BackgroundLoop)
        'タイマーを起動
        Timer1.Enabled = True 'タイマーイベントを発生可能にする
    End Sub

End Class
