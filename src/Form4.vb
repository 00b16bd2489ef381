''' <summary>
''' A dialog for editing one row of Form1.ListView1, sharing state with Form1 through its default
''' instance. While it is open it keeps Form1.Form4Box1 at "1", and it writes "0" and its last
''' bounds back when it closes. Pressing Enter in CC2Box1 runs xCC2 and then sCName to show a flag
''' image and fill the code and name fields from ListBox1. The OK handler copies the fields and a
''' generated ID into the row chosen by IndexBox1, then calls Form1.xSave, xLoad and xClear in that
''' order. TimerO fades the window in, and closing fades it out.
''' </summary>
Public Class Form4

    ''' <summary>
    ''' Win32 window-class style bit that makes the system draw a drop shadow behind the window.
    ''' </summary>
    Private Const CS_DROPSHADOW As Integer = &H20000
    ''' <summary>
    ''' WinForms reads CreateParams when it creates the window handle, so the shadow bit is set once
    ''' at creation and not re-checked later. Or-ing the bit keeps every class style the base class
    ''' already set.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            If DropShadowSupported Then
                cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            End If
            Return cp
        End Get
    End Property
    ''' <summary>
    ''' Ties shadow support to the operating-system version check alone. No setting or per-instance
    ''' state is involved.
    ''' </summary>
    Public Shared ReadOnly Property DropShadowSupported() As Boolean
        Get
            Return IsWindowsXPOrAbove
        End Get
    End Property
    Public Shared ReadOnly Property IsWindowsXPOrAbove() As Boolean
        Get
            Dim os As OperatingSystem = Environment.OSVersion
            ' Only the NT platform family can pass. There, Version.CompareTo gives a result of
            ' zero or more for 5.1 and later. For example, 6.1 compared with 5.1 is positive, so
            ' the result is True. 5.0 is negative, so the result is False. The Win32Windows
            ' platform returns False whatever its version.
            Return (os.Platform = PlatformID.Win32NT) AndAlso (os.Version.CompareTo(New Version(5, 1, 0, 0)) >= 0)
        End Get
    End Property

    ''' <summary>
    ''' Marks the dialog as open in Form1's hidden flag box. FormClosed sets the same box back to
    ''' "0", so Form1 can tell from that text whether this dialog is showing.
    ''' </summary>
    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Form1.Form4Box1.Text = "1"

    End Sub

    Private Sub Form4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' Runs on every close path, whether from the Close button, the OK handler's Finally block
        ' or the window's own close box. Form1 is therefore always re-enabled here, even if the
        ' caller already did it.
        Form1.Enabled = True
        Form1.Form4Box1.Text = "0"
        ' Integer Left, Top, Width and Height values go into Text through implicit conversion to
        ' String. They are read before the fade, and Opacity does not change them.
        Form1.Form4LBox1.Text = Me.Left
        Form1.Form4TBox1.Text = Me.Top
        Form1.Form4WBox1.Text = Me.Width
        Form1.Form4HBox1.Text = Me.Height

        ' The fade-in timer is switched off so that only the loop below sets Opacity from here on.
        TimerO.Enabled = False
        ' The loop runs i = 100, 90, ..., 10, which is ten steps taking Opacity from 1.0 down to
        ' 0.1. Each step repaints and sleeps 5 ms on the UI thread, so closing blocks for at least
        ' about 50 ms plus the painting time.
        For i As Integer = 100 To 10 Step -10
            Me.Opacity = i / 100
            Me.Refresh()
            Threading.Thread.Sleep(5)
        Next

    End Sub

    ''' <summary>
    ''' Each tick adds 0.25 to Opacity. Starting from 0, the values are 0.25, 0.5, 0.75 and then
    ''' 1.0, at which point the check below disables the timer. Starting from 1, one tick is enough
    ''' to stop it.
    ''' </summary>
    Private Sub TimerO_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerO.Tick

        Me.Opacity += 0.25
        If (Me.Opacity >= 1) Then
            TimerO.Enabled = False
        End If

    End Sub

    Private Sub MenuItems1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItems1.Tick

    End Sub

    ''' <summary>
    ''' Re-enables Form1 and then closes. Close raises FormClosed, which re-enables Form1 again,
    ''' records the bounds and fades the window out.
    ''' </summary>
    Private Sub CloseButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton1.Click

        Form1.Enabled = True
        Me.Close()

    End Sub

    Private Sub OKButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton1.Click

        ' Both values are taken once, so the date parts and the suffix of the ID come from the
        ' same moment.
        Dim dtStart As DateTime = DateTime.Now
        Dim tickCount As Int32 = System.Environment.TickCount()
        Dim rowIndex As Integer
        Dim myUniqueID As String
        Dim tickSuffix As String = ""
        ' TickCount goes negative after long uptime, and then this branch applies too, so any
        ' count below 100 gets the fixed two-character suffix. Otherwise Right takes the last two
        ' digits of the count's decimal text. For example, 123456 gives "56".
        If tickCount < 100 Then
            tickSuffix = "23"
        Else
            tickSuffix = Microsoft.VisualBasic.Right(tickCount, 2)
        End If

        ' The text is converted to Integer implicitly. Text that is not a number throws here,
        ' outside the Try below and before any subitem has been changed.
        rowIndex = IndexBox1.Text

        Dim myCC2, mysCName, myCC3, myNoteRR, myImport As String

        ' The date parts are concatenated without zero padding. Month 3 or second 8 adds one
        ' digit, while month 11 adds two, so the ID's length varies.
        myUniqueID = dtStart.Year & dtStart.Month & dtStart.Day & dtStart.Hour & dtStart.Minute & dtStart.Second & tickSuffix

        ' Each empty field is stored as "0", so none of the subitems written below is left empty.
        If CC2Box1.Text <> "" Then myCC2 = CC2Box1.Text Else myCC2 = "0"
        If CC3Box1.Text <> "" Then myCC3 = CC3Box1.Text Else myCC3 = "0"
        If cNameBox1.Text <> "" Then mysCName = cNameBox1.Text Else mysCName = "0"
        ' The test and the stored value both use the RTF markup of the note, not its visible plain
        ' text.
        If NoteBoxR1.Rtf <> "" Then myNoteRR = NoteBoxR1.Rtf Else myNoteRR = "0"
        ' The integer slider value becomes its decimal text through implicit conversion.
        myImport = TrackBar1.Value

        ' rowIndex must be a valid row in ListView1, and that row needs at least 14 subitems,
        ' because indexes 2 to 5, 12 and 13 are written. Subitems 0, 1 and 6 to 11 are left as
        ' they were.
        Form1.ListView1.Items(rowIndex).SubItems(2).Text = myCC2
        Form1.ListView1.Items(rowIndex).SubItems(3).Text = myCC3
        Form1.ListView1.Items(rowIndex).SubItems(4).Text = mysCName
        Form1.ListView1.Items(rowIndex).SubItems(5).Text = myNoteRR
        Form1.ListView1.Items(rowIndex).SubItems(12).Text = myImport
        Form1.ListView1.Items(rowIndex).SubItems(13).Text = myUniqueID

        ' The row is updated before this block runs. If xSave, xLoad or xClear throws, the edits
        ' stay in the ListView, the message gives the cause, and Finally still closes the dialog.
        Try
            Form1.Enabled = True
            Form1.xSave()
            Form1.xLoad()
            Form1.xClear()
        Catch ex As Exception
            MsgBox("An error has occured." & vbCrLf & ex.Message)
        Finally
            Me.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Only the Enter key starts the lookup, and other keys pass through untouched. xCC2 runs
    ''' first, so the flag can already be set when sCName fills in the text fields.
    ''' </summary>
    Private Sub CC2Box1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CC2Box1.KeyDown

        If e.KeyCode = Keys.Enter Then

            Try

                xCC2(CC2Box1.Text)
                sCName(CC2Box1.Text)

            Catch ex As Exception

                ' If either lookup throws, the flag, the label and both fields are reset to the
                ' same values sCName writes when nothing matches.
                PictureBoxF1.Image = Nothing
                Label4.Text = "Unknown"
                CC3Box1.Text = "0"
                cNameBox1.Text = "0"

            End Try

        End If

    End Sub

    ''' <summary>
    ''' The parameter has no declared type, so it is an Object and ToLower is resolved at run time.
    ''' Lowercasing makes the match case-insensitive: "DE" and "de" both pick flag_de. Each listed
    ''' code selects the resource named flag_ followed by that code.
    ''' </summary>
    Public Sub xCC2(ByVal t0)

        Select Case t0.ToLower
            Case "ad" : PictureBoxF1.Image = My.Resources.flag_ad
            Case "ae" : PictureBoxF1.Image = My.Resources.flag_ae
            Case "af" : PictureBoxF1.Image = My.Resources.flag_af
            Case "ag" : PictureBoxF1.Image = My.Resources.flag_ag
            Case "al" : PictureBoxF1.Image = My.Resources.flag_al
            Case "am" : PictureBoxF1.Image = My.Resources.flag_am
            Case "ao" : PictureBoxF1.Image = My.Resources.flag_ao
            Case "ar" : PictureBoxF1.Image = My.Resources.flag_ar
            Case "at" : PictureBoxF1.Image = My.Resources.flag_at
            Case "au" : PictureBoxF1.Image = My.Resources.flag_au
            Case "az" : PictureBoxF1.Image = My.Resources.flag_az
            Case "ba" : PictureBoxF1.Image = My.Resources.flag_ba
            Case "bb" : PictureBoxF1.Image = My.Resources.flag_bb
            Case "bd" : PictureBoxF1.Image = My.Resources.flag_bd
            Case "be" : PictureBoxF1.Image = My.Resources.flag_be
            Case "bf" : PictureBoxF1.Image = My.Resources.flag_bf
            Case "bg" : PictureBoxF1.Image = My.Resources.flag_bg
            Case "bh" : PictureBoxF1.Image = My.Resources.flag_bh
            Case "bi" : PictureBoxF1.Image = My.Resources.flag_bi
            Case "bj" : PictureBoxF1.Image = My.Resources.flag_bj
            Case "bn" : PictureBoxF1.Image = My.Resources.flag_bn
            Case "bo" : PictureBoxF1.Image = My.Resources.flag_bo
            Case "br" : PictureBoxF1.Image = My.Resources.flag_br
            Case "bs" : PictureBoxF1.Image = My.Resources.flag_bs
            Case "bt" : PictureBoxF1.Image = My.Resources.flag_bt
            Case "bw" : PictureBoxF1.Image = My.Resources.flag_bw
            Case "by" : PictureBoxF1.Image = My.Resources.flag_by
            Case "bz" : PictureBoxF1.Image = My.Resources.flag_bz
            Case "ca" : PictureBoxF1.Image = My.Resources.flag_ca
            Case "cd" : PictureBoxF1.Image = My.Resources.flag_cd
            Case "cf" : PictureBoxF1.Image = My.Resources.flag_cf
            Case "cg" : PictureBoxF1.Image = My.Resources.flag_cg
            Case "ch" : PictureBoxF1.Image = My.Resources.flag_ch
            Case "ci" : PictureBoxF1.Image = My.Resources.flag_ci
            Case "ck" : PictureBoxF1.Image = My.Resources.flag_ck
            Case "cl" : PictureBoxF1.Image = My.Resources.flag_cl
            Case "cm" : PictureBoxF1.Image = My.Resources.flag_cm
            Case "cn" : PictureBoxF1.Image = My.Resources.flag_cn
            Case "co" : PictureBoxF1.Image = My.Resources.flag_co
            Case "cr" : PictureBoxF1.Image = My.Resources.flag_cr
            Case "cu" : PictureBoxF1.Image = My.Resources.flag_cu
            Case "cv" : PictureBoxF1.Image = My.Resources.flag_cv
            Case "cy" : PictureBoxF1.Image = My.Resources.flag_cy
            Case "cz" : PictureBoxF1.Image = My.Resources.flag_cz
            Case "de" : PictureBoxF1.Image = My.Resources.flag_de
            Case "dj" : PictureBoxF1.Image = My.Resources.flag_dj
            Case "dk" : PictureBoxF1.Image = My.Resources.flag_dk
            Case "dm" : PictureBoxF1.Image = My.Resources.flag_dm
            Case "do" : PictureBoxF1.Image = My.Resources.flag_do
            Case "dz" : PictureBoxF1.Image = My.Resources.flag_dz
            Case "ec" : PictureBoxF1.Image = My.Resources.flag_ec
            Case "ee" : PictureBoxF1.Image = My.Resources.flag_ee
            Case "eg" : PictureBoxF1.Image = My.Resources.flag_eg
            Case "er" : PictureBoxF1.Image = My.Resources.flag_er
            Case "es" : PictureBoxF1.Image = My.Resources.flag_es
            Case "et" : PictureBoxF1.Image = My.Resources.flag_et
            Case "fi" : PictureBoxF1.Image = My.Resources.flag_fi
            Case "fj" : PictureBoxF1.Image = My.Resources.flag_fj
            Case "fm" : PictureBoxF1.Image = My.Resources.flag_fm
            Case "fr" : PictureBoxF1.Image = My.Resources.flag_fr
            Case "ga" : PictureBoxF1.Image = My.Resources.flag_ga
            Case "gb" : PictureBoxF1.Image = My.Resources.flag_gb
            Case "gd" : PictureBoxF1.Image = My.Resources.flag_gd
            Case "ge" : PictureBoxF1.Image = My.Resources.flag_ge
            Case "gh" : PictureBoxF1.Image = My.Resources.flag_gh
            Case "gm" : PictureBoxF1.Image = My.Resources.flag_gm
            Case "gn" : PictureBoxF1.Image = My.Resources.flag_gn
            Case "gq" : PictureBoxF1.Image = My.Resources.flag_gq
            Case "gr" : PictureBoxF1.Image = My.Resources.flag_gr
            Case "hn" : PictureBoxF1.Image = My.Resources.flag_hn
            Case "hr" : PictureBoxF1.Image = My.Resources.flag_hr
            Case "ht" : PictureBoxF1.Image = My.Resources.flag_ht
            Case "hu" : PictureBoxF1.Image = My.Resources.flag_hu
            Case "id" : PictureBoxF1.Image = My.Resources.flag_id
            Case "ie" : PictureBoxF1.Image = My.Resources.flag_ie
            Case "il" : PictureBoxF1.Image = My.Resources.flag_il
            Case "in" : PictureBoxF1.Image = My.Resources.flag_in
            Case "iq" : PictureBoxF1.Image = My.Resources.flag_iq
            Case "ir" : PictureBoxF1.Image = My.Resources.flag_ir
            Case "is" : PictureBoxF1.Image = My.Resources.flag_is
            Case "it" : PictureBoxF1.Image = My.Resources.flag_it
            Case "jm" : PictureBoxF1.Image = My.Resources.flag_jm
            Case "jo" : PictureBoxF1.Image = My.Resources.flag_jo
            Case "jp" : PictureBoxF1.Image = My.Resources.flag_jp
            Case "ke" : PictureBoxF1.Image = My.Resources.flag_ke
            Case "kg" : PictureBoxF1.Image = My.Resources.flag_kg
            Case "kh" : PictureBoxF1.Image = My.Resources.flag_kh
            Case "ki" : PictureBoxF1.Image = My.Resources.flag_ki
            Case "km" : PictureBoxF1.Image = My.Resources.flag_km
            Case "kn" : PictureBoxF1.Image = My.Resources.flag_kn
            Case "kp" : PictureBoxF1.Image = My.Resources.flag_kp
            Case "kr" : PictureBoxF1.Image = My.Resources.flag_kr
            Case "kw" : PictureBoxF1.Image = My.Resources.flag_kw
            Case "kz" : PictureBoxF1.Image = My.Resources.flag_kz
            Case "la" : PictureBoxF1.Image = My.Resources.flag_la
            Case "lb" : PictureBoxF1.Image = My.Resources.flag_lb
            Case "lc" : PictureBoxF1.Image = My.Resources.flag_lc
            Case "li" : PictureBoxF1.Image = My.Resources.flag_li
            Case "lk" : PictureBoxF1.Image = My.Resources.flag_lk
            Case "lr" : PictureBoxF1.Image = My.Resources.flag_lr
            Case "ls" : PictureBoxF1.Image = My.Resources.flag_ls
            Case "lt" : PictureBoxF1.Image = My.Resources.flag_lt
            Case "lu" : PictureBoxF1.Image = My.Resources.flag_lu
            Case "lv" : PictureBoxF1.Image = My.Resources.flag_lv
            Case "ly" : PictureBoxF1.Image = My.Resources.flag_ly
            Case "ma" : PictureBoxF1.Image = My.Resources.flag_ma
            Case "mc" : PictureBoxF1.Image = My.Resources.flag_mc
            Case "md" : PictureBoxF1.Image = My.Resources.flag_md
            Case "me" : PictureBoxF1.Image = My.Resources.flag_me
            Case "mg" : PictureBoxF1.Image = My.Resources.flag_mg
            Case "mh" : PictureBoxF1.Image = My.Resources.flag_mh
            Case "mk" : PictureBoxF1.Image = My.Resources.flag_mk
            Case "ml" : PictureBoxF1.Image = My.Resources.flag_ml
            Case "mm" : PictureBoxF1.Image = My.Resources.flag_mm
            Case "mn" : PictureBoxF1.Image = My.Resources.flag_mn
            Case "mr" : PictureBoxF1.Image = My.Resources.flag_mr
            Case "mt" : PictureBoxF1.Image = My.Resources.flag_mt
            Case "mu" : PictureBoxF1.Image = My.Resources.flag_mu
            Case "mv" : PictureBoxF1.Image = My.Resources.flag_mv
            Case "mw" : PictureBoxF1.Image = My.Resources.flag_mw
            Case "mx" : PictureBoxF1.Image = My.Resources.flag_mx
            Case "my" : PictureBoxF1.Image = My.Resources.flag_my
            Case "mz" : PictureBoxF1.Image = My.Resources.flag_mz
            Case "na" : PictureBoxF1.Image = My.Resources.flag_na
            Case "ne" : PictureBoxF1.Image = My.Resources.flag_ne
            Case "ng" : PictureBoxF1.Image = My.Resources.flag_ng
            Case "ni" : PictureBoxF1.Image = My.Resources.flag_ni
            Case "nl" : PictureBoxF1.Image = My.Resources.flag_nl
            Case "no" : PictureBoxF1.Image = My.Resources.flag_no
            Case "np" : PictureBoxF1.Image = My.Resources.flag_np
            Case "nr" : PictureBoxF1.Image = My.Resources.flag_nr
            Case "nu" : PictureBoxF1.Image = My.Resources.flag_nu
            Case "nz" : PictureBoxF1.Image = My.Resources.flag_nz
            Case "om" : PictureBoxF1.Image = My.Resources.flag_om
            Case "pa" : PictureBoxF1.Image = My.Resources.flag_pa
            Case "pe" : PictureBoxF1.Image = My.Resources.flag_pe
            Case "pg" : PictureBoxF1.Image = My.Resources.flag_pg
            Case "ph" : PictureBoxF1.Image = My.Resources.flag_ph
            Case "pk" : PictureBoxF1.Image = My.Resources.flag_pk
            Case "pl" : PictureBoxF1.Image = My.Resources.flag_pl
            Case "ps" : PictureBoxF1.Image = My.Resources.flag_ps
            Case "pt" : PictureBoxF1.Image = My.Resources.flag_pt
            Case "pw" : PictureBoxF1.Image = My.Resources.flag_pw
            Case "py" : PictureBoxF1.Image = My.Resources.flag_py
            Case "qa" : PictureBoxF1.Image = My.Resources.flag_qa
            Case "ro" : PictureBoxF1.Image = My.Resources.flag_ro
            Case "rs" : PictureBoxF1.Image = My.Resources.flag_rs
            Case "ru" : PictureBoxF1.Image = My.Resources.flag_ru
            Case "rw" : PictureBoxF1.Image = My.Resources.flag_rw
            Case "sa" : PictureBoxF1.Image = My.Resources.flag_sa
            Case "sb" : PictureBoxF1.Image = My.Resources.flag_sb
            Case "sc" : PictureBoxF1.Image = My.Resources.flag_sc
            Case "sd" : PictureBoxF1.Image = My.Resources.flag_sd
            Case "se" : PictureBoxF1.Image = My.Resources.flag_se
            Case "sg" : PictureBoxF1.Image = My.Resources.flag_sg
            Case "si" : PictureBoxF1.Image = My.Resources.flag_si
            Case "sk" : PictureBoxF1.Image = My.Resources.flag_sk
            Case "sl" : PictureBoxF1.Image = My.Resources.flag_sl
            Case "sm" : PictureBoxF1.Image = My.Resources.flag_sm
            Case "sn" : PictureBoxF1.Image = My.Resources.flag_sn
            Case "so" : PictureBoxF1.Image = My.Resources.flag_so
            Case "sr" : PictureBoxF1.Image = My.Resources.flag_sr
            Case "ss" : PictureBoxF1.Image = My.Resources.flag_ss
            Case "st" : PictureBoxF1.Image = My.Resources.flag_st
            Case "sv" : PictureBoxF1.Image = My.Resources.flag_sv
            Case "sy" : PictureBoxF1.Image = My.Resources.flag_sy
            Case "sz" : PictureBoxF1.Image = My.Resources.flag_sz
            Case "td" : PictureBoxF1.Image = My.Resources.flag_td
            Case "tg" : PictureBoxF1.Image = My.Resources.flag_tg
            Case "th" : PictureBoxF1.Image = My.Resources.flag_th
            Case "tj" : PictureBoxF1.Image = My.Resources.flag_tj
            Case "tl" : PictureBoxF1.Image = My.Resources.flag_tl
            Case "tm" : PictureBoxF1.Image = My.Resources.flag_tm
            Case "tn" : PictureBoxF1.Image = My.Resources.flag_tn
            Case "to" : PictureBoxF1.Image = My.Resources.flag_to
            Case "tr" : PictureBoxF1.Image = My.Resources.flag_tr
            Case "tt" : PictureBoxF1.Image = My.Resources.flag_tt
            Case "tv" : PictureBoxF1.Image = My.Resources.flag_tv
            Case "tw" : PictureBoxF1.Image = My.Resources.flag_tw
            Case "tz" : PictureBoxF1.Image = My.Resources.flag_tz
            Case "ua" : PictureBoxF1.Image = My.Resources.flag_ua
            Case "ug" : PictureBoxF1.Image = My.Resources.flag_ug
            Case "us" : PictureBoxF1.Image = My.Resources.flag_us
            Case "uy" : PictureBoxF1.Image = My.Resources.flag_uy
            Case "uz" : PictureBoxF1.Image = My.Resources.flag_uz
            Case "va" : PictureBoxF1.Image = My.Resources.flag_va
            Case "vc" : PictureBoxF1.Image = My.Resources.flag_vc
            Case "ve" : PictureBoxF1.Image = My.Resources.flag_ve
            Case "vn" : PictureBoxF1.Image = My.Resources.flag_vn
            Case "vu" : PictureBoxF1.Image = My.Resources.flag_vu
            Case "ws" : PictureBoxF1.Image = My.Resources.flag_ws
            Case "ye" : PictureBoxF1.Image = My.Resources.flag_ye
            Case "za" : PictureBoxF1.Image = My.Resources.flag_za
            Case "zm" : PictureBoxF1.Image = My.Resources.flag_zm
            Case "zw" : PictureBoxF1.Image = My.Resources.flag_zw
            ' Any code that is not listed, including an empty string, clears the picture instead
            ' of keeping the previous flag.
            Case Else
                PictureBoxF1.Image = Nothing
        End Select

    End Sub

    ''' <summary>
    ''' Scans every ListBox1 entry as comma-separated text and compares its first field, as counted
    ''' by NthField, with the uppercased input. The comparison is case-sensitive, so the list fields
    ''' must already be uppercase to match. If several entries match, the last one wins, because
    ''' every match overwrites the label and both fields. If ListBox1 is empty, the loop never runs
    ''' and the fields keep their previous values.
    ''' </summary>
    Public Sub sCName(ByVal t0 As String)

        Dim iNum As Integer = 0

        For i As Integer = 0 To ListBox1.Items.Count - 1

            Dim s As String = ListBox1.Items.Item(i)
            Dim f2 As String = NthField(s, ",", 1)
            Dim f3 As String = NthField(s, ",", 2)
            Dim f4 As String = NthField(s, ",", 3)

            ' On a match, field 3 goes to both the label and the name box, and field 2 goes to the
            ' code box.
            If f2 = t0.ToUpper Then
                Label4.Text = f4
                CC3Box1.Text = f3
                cNameBox1.Text = f4
                iNum = iNum + 1
            End If

            ' This check sits inside the loop. Every entry scanned before the first match resets
            ' the fields to "Unknown" and "0". Once iNum is above zero, later non-matching entries
            ' leave the matched values alone. For example, if entry 0 misses and entry 1 matches,
            ' the reset from entry 0 is overwritten and then kept.
            If iNum = 0 Then
                Label4.Text = "Unknown"
                CC3Box1.Text = "0"
                cNameBox1.Text = "0"
            End If

        Next

    End Sub

    ''' <summary>
    ''' Slider values 0 to 5 each select the matching star image. Any other value leaves the current
    ''' image unchanged. OKButton1_Click stores the same value in subitem 12.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll

        If TrackBar1.Value = 0 Then
            PictureBoxS1.Image = My.Resources.Star0
        ElseIf TrackBar1.Value = 1 Then
            PictureBoxS1.Image = My.Resources.Star1
        ElseIf TrackBar1.Value = 2 Then
            PictureBoxS1.Image = My.Resources.Star2
        ElseIf TrackBar1.Value = 3 Then
            PictureBoxS1.Image = My.Resources.Star3
        ElseIf TrackBar1.Value = 4 Then
            PictureBoxS1.Image = My.Resources.Star4
        ElseIf TrackBar1.Value = 5 Then
            PictureBoxS1.Image = My.Resources.Star5
        End If

    End Sub

End Class
