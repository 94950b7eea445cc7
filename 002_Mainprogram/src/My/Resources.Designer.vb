Namespace My.Resources

    '''<summary>
    '''  The strongly-typed resource class of the program's pictures (blank placeholders, see README).
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Main_program.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Neurok_krzyzyk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Neurok_krzyzyk", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property blokada() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("blokada", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property button_Pamiec_ciemny() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_Pamiec_ciemny", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property button_Pamiec_jasny() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_Pamiec_jasny", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property button_Postep_ciemny() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_Postep_ciemny", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property button_Postep_jasny1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_Postep_jasny1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property button_PracZtek_ciemny() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_PracZtek_ciemny", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property button_PracZtek_jasny1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_PracZtek_jasny1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property button_koncentracja_ciemny() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_koncentracja_ciemny", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property button_koncentracja_jasny1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_koncentracja_jasny1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property button_losowy_jasny() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_losowy_jasny", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property button_powrot_jasny() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_powrot_jasny", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property button_zarowka_jasny() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("button_zarowka_jasny", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property d_10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("d_10", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property d_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("d_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property d_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("d_3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property d_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("d_4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property d_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("d_5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property d_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("d_6", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property d_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("d_7", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property d_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("d_8", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property d_9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("d_9", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property d_J() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("d_J", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property d_K() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("d_K", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property d_Q() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("d_Q", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property d_as() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("d_as", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property drawing_4_SZARY2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("drawing_4_SZARY2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property drawing_4_SZARY3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("drawing_4_SZARY3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property drawing_4_SZARY_spokojny() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("drawing_4_SZARY_spokojny", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property drukuj() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("drukuj", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dzienne_cwiczenia() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dzienne_cwiczenia", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property graWstrzalki_dol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("graWstrzalki_dol", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property graWstrzalki_gora() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("graWstrzalki_gora", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property graWstrzalki_lewo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("graWstrzalki_lewo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property graWstrzalki_prawo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("graWstrzalki_prawo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property groszki_nw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("groszki_nw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property info_listek2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("info_listek2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property info_nw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("info_nw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property info_znaczek() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("info_znaczek", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property keybord_button_arrow_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("keybord_button_arrow_down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property keybord_button_arrow_left() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("keybord_button_arrow_left", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property keybord_button_arrow_right() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("keybord_button_arrow_right", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property keybord_button_arrow_up() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("keybord_button_arrow_up", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property kursor_kropka() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kursor_kropka", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mail_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mail_1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property memory_back() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("memory_back", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property memory_back2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("memory_back2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property minus_nw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("minus_nw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nWyg1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nWyg1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nWyg1400x76() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nWyg1400x76", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nWyg76x76() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nWyg76x76", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nWygl_257x76() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nWygl_257x76", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nastepnecwi_nm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nastepnecwi_nm", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nastepnecwi_nm_nc() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nastepnecwi_nm_nc", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ncwiczenie_ac() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ncwiczenie_ac", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property neuron_o1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("neuron_o1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property neuron_o2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("neuron_o2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property neuron_o3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("neuron_o3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property neuron_o4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("neuron_o4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property neuron_o5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("neuron_o5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property neuron_o6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("neuron_o6", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property neuron_o7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("neuron_o7", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property neuron_o8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("neuron_o8", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property neuron_o9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("neuron_o9", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property player_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("player_3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property plus_nw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("plus_nw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property powrot90x90_nm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("powrot90x90_nm", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property powrot_nw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("powrot_nw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property quit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("quit", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ramka() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ramka", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rewers() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rewers", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rewers_m() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rewers_m", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property s_10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("s_10", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property s_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("s_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property s_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("s_3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property s_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("s_4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property s_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("s_5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property s_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("s_6", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property s_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("s_7", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property s_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("s_8", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property s_9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("s_9", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property s_J() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("s_J", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property s_K() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("s_K", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property s_Q() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("s_Q", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property s_as() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("s_as", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property start1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("start1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property start_nw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("start_nw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property szansa_nw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("szansa_nw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property szybkosc_czytania() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("szybkosc_czytania", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property timer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("timer", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property timer_21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("timer_21", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property w_10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w_10", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property w_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property w_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w_3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property w_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w_4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property w_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w_5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property w_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w_6", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property w_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w_7", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property w_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w_8", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property w_9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w_9", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property w_J() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w_J", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property w_K() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w_K", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property w_Q() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w_Q", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property w_as() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("w_as", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property z_10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("z_10", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property z_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("z_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property z_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("z_3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property z_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("z_4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property z_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("z_5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property z_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("z_6", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property z_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("z_7", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property z_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("z_8", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property z_9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("z_9", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property z_J() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("z_J", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property z_K() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("z_K", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property z_Q() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("z_Q", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property z_as() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("z_as", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
