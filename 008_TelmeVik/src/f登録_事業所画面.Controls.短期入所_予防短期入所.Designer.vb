Partial Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "


    Friend WithEvents grp75_予防小規模多機能 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox73 As System.Windows.Forms.GroupBox
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents GroupBox74 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel100 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton318 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton319 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton320 As System.Windows.Forms.RadioButton
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents grp21_短期入所 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents radio短期生活_施設区分_4 As System.Windows.Forms.RadioButton
    Friend WithEvents radio短期生活_施設区分_3 As System.Windows.Forms.RadioButton
    Friend WithEvents radio短期生活_施設区分_2 As System.Windows.Forms.RadioButton
    Friend WithEvents radio短期生活_施設区分_1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel42 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton157 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton158 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton159 As System.Windows.Forms.RadioButton
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    Friend WithEvents radio短期生活_ユニットケア体制_2 As System.Windows.Forms.RadioButton
    Friend WithEvents radio短期生活_ユニットケア体制_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel41 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton153 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton168 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel51 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton181 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton182 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel52 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton183 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton184 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel53 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton185 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton186 As System.Windows.Forms.RadioButton
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents grp24_予防短期入所 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents radio介護予防短期生活_施設区分_4 As System.Windows.Forms.RadioButton
    Friend WithEvents radio介護予防短期生活_施設区分_3 As System.Windows.Forms.RadioButton
    Friend WithEvents radio介護予防短期生活_施設区分_2 As System.Windows.Forms.RadioButton
    Friend WithEvents radio介護予防短期生活_施設区分_1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel43 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton161 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton162 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton163 As System.Windows.Forms.RadioButton
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Panel44 As System.Windows.Forms.Panel
    Friend WithEvents radio介護予防短期生活_ユニットケア体制_2 As System.Windows.Forms.RadioButton
    Friend WithEvents radio介護予防短期生活_ユニットケア体制_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel48 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton173 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton174 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel49 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton175 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton176 As System.Windows.Forms.RadioButton
#End Region

End Class
