''' <summary>
''' One rehabilitation plan of a user (T_サービス計画_提供_リハビリ実施計画書): numbered per user (作成番号),
''' dated, and holding every item of the plan screen. Part 1 prints the items above the tabs and the first
''' four tabs, part 2 the other tabs, as the plans print, under the screen's captions.
''' </summary>
Public Class cデータ_リハビリテーション実施計画書
    Inherits cデータ_基本

    ''' <summary>
    ''' Key of the user the plan belongs to. New plans are numbered among the selected client's
    ''' plans, not by this field. Printing looks up the user's name only when this key is not empty.
    ''' </summary>
    Public FK_利用者 As String
    ''' <summary>
    ''' Per-user plan number. It is filled in together with 登録seq番号 when a new plan is first saved.
    ''' </summary>
    Public 作成番号 As Integer
    ''' <summary>
    ''' Table-wide sequence number. Get新規_登録seq番号と作成番号 gives it a value on a plan's first save, and
    ''' later saves keep that value.
    ''' </summary>
    Public 登録seq番号 As Integer
    Public Is複写 As Boolean
    ''' <summary>The items of fリハビリテーション実施計画書, one per bound control (its Tag names the column).</summary>
    Public 摂食その他_タイトル As String
    ''' <summary>
    ''' Each activity row below has five tick levels (自立, 見守り, 一部介助, 全介助, 行わず) in columns A, B and
    ''' C, plus text for 使用器具, 介護内容, 到達時期 and 重点項目. The その他 rows also carry a title of their own.
    ''' The order of the fields here does not matter to printing, which follows the screen's layout.
    ''' </summary>
    Public 起居その他_タイトル As String
    Public 摂食その他_自立_C As Boolean
    Public 摂食その他_自立_B As Boolean
    Public 摂食その他_自立_A As Boolean
    Public 摂食その他_行わず_C As Boolean
    Public 摂食その他_行わず_B As Boolean
    Public 摂食その他_行わず_A As Boolean
    Public 摂食その他_使用器具 As String
    Public 摂食その他_全介助_C As Boolean
    Public 摂食その他_全介助_B As Boolean
    Public 摂食その他_全介助_A As Boolean
    Public 摂食その他_到達時期 As String
    Public 摂食その他_介護内容 As String
    Public 摂食その他_一部介助_C As Boolean
    Public 摂食その他_一部介助_B As Boolean
    Public 摂食その他_一部介助_A As Boolean
    Public 摂食その他_見守り_C As Boolean
    Public 摂食その他_見守り_B As Boolean
    Public 摂食その他_見守り_A As Boolean
    Public 摂食その他_重点項目 As String
    Public 寝返り_自立_C As Boolean
    Public 寝返り_自立_B As Boolean
    Public 寝返り_自立_A As Boolean
    Public 寝返り_重点項目 As String
    Public 寝返り_到達時期 As String
    Public 寝返り_見守り_C As Boolean
    Public 寝返り_見守り_B As Boolean
    Public 寝返り_見守り_A As Boolean
    Public 寝返り_一部介助_C As Boolean
    Public 寝返り_一部介助_B As Boolean
    Public 寝返り_一部介助_A As Boolean
    Public 寝返り_介護内容 As String
    Public 寝返り_行わず_C As Boolean
    Public 寝返り_行わず_B As Boolean
    Public 寝返り_行わず_A As Boolean
    Public 寝返り_全介助_C As Boolean
    Public 寝返り_全介助_B As Boolean
    Public 寝返り_全介助_A As Boolean
    Public 寝返り_使用器具 As String
    Public 摂食嚥下_自立_C As Boolean
    Public 摂食嚥下_自立_B As Boolean
    Public 摂食嚥下_自立_A As Boolean
    Public 摂食嚥下_重点項目 As String
    Public 摂食嚥下_行わず_C As Boolean
    Public 摂食嚥下_行わず_B As Boolean
    Public 摂食嚥下_行わず_A As Boolean
    Public 摂食嚥下_到達時期 As String
    Public 摂食嚥下_使用器具 As String
    Public 摂食嚥下_全介助_C As Boolean
    Public 摂食嚥下_全介助_B As Boolean
    Public 摂食嚥下_全介助_A As Boolean
    Public 摂食嚥下_介護内容 As String
    Public 摂食嚥下_一部介助_C As Boolean
    Public 摂食嚥下_一部介助_B As Boolean
    Public 摂食嚥下_一部介助_A As Boolean
    Public 摂食嚥下_見守り_C As Boolean
    Public 摂食嚥下_見守り_B As Boolean
    Public 摂食嚥下_見守り_A As Boolean
    Public 屋外移動_全介助_C As Boolean
    Public 屋外移動_全介助_B As Boolean
    Public 屋外移動_全介助_A As Boolean
    Public 屋外移動_使用器具 As String
    Public 屋外移動_介護内容 As String
    Public 屋外移動_行わず_C As Boolean
    Public 屋外移動_行わず_B As Boolean
    Public 屋外移動_行わず_A As Boolean
    Public 屋外移動_到達時期 As String
    Public 屋外移動_一部介助_C As Boolean
    Public 屋外移動_一部介助_B As Boolean
    Public 屋外移動_一部介助_A As Boolean
    Public 屋外移動_重点項目 As String
    Public 屋外移動_見守り_C As Boolean
    Public 屋外移動_見守り_B As Boolean
    Public 屋外移動_見守り_A As Boolean
    ''' <summary>
    ''' Each section (起居摂食, 移動, 生活) has its own 留意点 and two 実施内容頻度 texts, one for PTOTST and one for
    ''' 看護介護. When they print, the caption comes from the nearest label or frame on the screen, and
    ''' the field name is used only as a last resort.
    ''' </summary>
    Public 移動_留意点 As String
    Public 屋内移動_自立_C As Boolean
    Public 屋内移動_自立_B As Boolean
    Public 屋内移動_自立_A As Boolean
    Public 屋内移動_重点項目 As String
    Public 屋内移動_見守り_C As Boolean
    Public 屋内移動_見守り_B As Boolean
    Public 屋内移動_見守り_A As Boolean
    Public 屋内移動_一部介助_C As Boolean
    Public 屋内移動_一部介助_B As Boolean
    Public 屋内移動_一部介助_A As Boolean
    Public 屋内移動_行わず_C As Boolean
    Public 屋内移動_行わず_B As Boolean
    Public 屋内移動_行わず_A As Boolean
    Public 屋内移動_介護内容 As String
    Public 屋内移動_到達時期 As String
    Public 屋内移動_全介助_C As Boolean
    Public 屋内移動_全介助_B As Boolean
    Public 屋内移動_全介助_A As Boolean
    Public 屋内移動_使用器具 As String
    Public 移動_看護介護_実施内容頻度 As String
    Public 階段昇降_重点項目 As String
    Public 階段昇降_自立_C As Boolean
    Public 階段昇降_自立_B As Boolean
    Public 階段昇降_自立_A As Boolean
    Public 階段昇降_介護内容 As String
    Public 階段昇降_見守り_C As Boolean
    Public 階段昇降_見守り_B As Boolean
    Public 階段昇降_見守り_A As Boolean
    Public 階段昇降_行わず_C As Boolean
    Public 階段昇降_行わず_B As Boolean
    Public 階段昇降_行わず_A As Boolean
    Public 階段昇降_使用器具 As String
    Public 階段昇降_到達時期 As String
    Public 階段昇降_全介助_C As Boolean
    Public 階段昇降_全介助_B As Boolean
    Public 階段昇降_全介助_A As Boolean
    Public 階段昇降_一部介助_C As Boolean
    Public 階段昇降_一部介助_B As Boolean
    Public 階段昇降_一部介助_A As Boolean
    Public トイレへの移動_到達時期 As String
    Public トイレへの移動_自立_C As Boolean
    Public トイレへの移動_自立_B As Boolean
    Public トイレへの移動_自立_A As Boolean
    Public トイレへの移動_重点項目 As String
    Public トイレへの移動_全介助_C As Boolean
    Public トイレへの移動_全介助_B As Boolean
    Public トイレへの移動_全介助_A As Boolean
    Public トイレへの移動_一部介助_C As Boolean
    Public トイレへの移動_一部介助_B As Boolean
    Public トイレへの移動_一部介助_A As Boolean
    Public トイレへの移動_見守り_C As Boolean
    Public トイレへの移動_見守り_B As Boolean
    Public 外出_使用器具 As String
    Public 外出_全介助_C As Boolean
    Public 外出_全介助_B As Boolean
    Public 外出_全介助_A As Boolean
    Public 外出_到達時期 As String
    Public 外出_介護内容 As String
    Public 外出_一部介助_C As Boolean
    Public 外出_一部介助_B As Boolean
    Public 外出_一部介助_A As Boolean
    Public 外出_見守り_C As Boolean
    Public 外出_見守り_B As Boolean
    Public 外出_見守り_A As Boolean
    Public 外出_重点項目 As String
    Public 更衣_自立_C As Boolean
    Public 更衣_自立_B As Boolean
    Public 更衣_自立_A As Boolean
    Public 更衣_行わず_C As Boolean
    Public 更衣_行わず_B As Boolean
    Public 更衣_行わず_A As Boolean
    Public 更衣_使用器具 As String
    Public 更衣_全介助_C As Boolean
    Public 更衣_全介助_B As Boolean
    Public 更衣_全介助_A As Boolean
    Public 更衣_介護内容 As String
    Public 更衣_一部介助_C As Boolean
    Public 更衣_一部介助_B As Boolean
    Public 更衣_一部介助_A As Boolean
    Public 更衣_見守り_C As Boolean
    Public 更衣_見守り_B As Boolean
    Public 更衣_見守り_A As Boolean
    Public 更衣_到達時期 As String
    Public 更衣_重点項目 As String
    Public 入浴_自立_C As Boolean
    Public 入浴_自立_B As Boolean
    Public 入浴_自立_A As Boolean
    Public 入浴_行わず_C As Boolean
    Public 入浴_行わず_B As Boolean
    Public 入浴_行わず_A As Boolean
    Public 入浴_使用器具 As String
    Public 入浴_全介助_C As Boolean
    Public 入浴_全介助_B As Boolean
    Public 入浴_全介助_A As Boolean
    Public 入浴_介護内容 As String
    Public 入浴_見守り_C As Boolean
    Public 入浴_見守り_B As Boolean
    Public 入浴_見守り_A As Boolean
    Public 入浴_一部介助_C As Boolean
    Public 入浴_一部介助_B As Boolean
    Public 入浴_一部介助_A As Boolean
    Public 入浴_到達時期 As String
    Public 入浴_重点項目 As String
    Public 整容_自立_C As Boolean
    Public 整容_自立_B As Boolean
    Public 整容_自立_A As Boolean
    Public 整容_行わず_C As Boolean
    Public 整容_行わず_B As Boolean
    Public 整容_行わず_A As Boolean
    Public 整容_使用器具 As String
    Public 整容_全介助_C As Boolean
    Public 整容_全介助_B As Boolean
    Public 整容_全介助_A As Boolean
    Public 整容_介護内容 As String
    Public 整容_一部介助_C As Boolean
    Public 整容_一部介助_B As Boolean
    Public 整容_一部介助_A As Boolean
    Public 整容_見守り_C As Boolean
    Public 整容_見守り_B As Boolean
    Public 整容_見守り_A As Boolean
    Public トイレへの移動_見守り_A As Boolean
    Public トイレへの移動_行わず_C As Boolean
    Public トイレへの移動_行わず_B As Boolean
    Public トイレへの移動_行わず_A As Boolean
    Public トイレへの移動_使用器具 As String
    Public トイレへの移動_介護内容 As String
    Public 移動その他_タイトル As String
    Public 生活その他3_タイトル As String
    Public 生活その他2_タイトル As String
    Public 生活その他1_タイトル As String
    Public 生活その他3_自立_C As Boolean
    Public 生活その他3_自立_B As Boolean
    Public 生活その他3_自立_A As Boolean
    Public 生活その他3_行わず_C As Boolean
    Public 生活その他3_行わず_B As Boolean
    Public 生活その他3_行わず_A As Boolean
    Public 生活その他3_使用器具 As String
    Public 生活その他3_全介助_C As Boolean
    Public 生活その他3_全介助_B As Boolean
    Public 生活その他3_全介助_A As Boolean
    Public 生活その他3_介護内容 As String
    Public 生活その他3_一部介助_C As Boolean
    Public 生活その他3_一部介助_B As Boolean
    Public 生活その他3_一部介助_A As Boolean
    Public 生活その他3_見守り_C As Boolean
    Public 生活その他3_見守り_B As Boolean
    Public 生活その他3_見守り_A As Boolean
    Public 生活その他3_到達時期 As String
    Public 生活その他3_重点項目 As String
    Public 生活その他2_自立_C As Boolean
    Public 生活その他2_自立_B As Boolean
    Public 生活その他2_自立_A As Boolean
    Public 生活その他2_行わず_C As Boolean
    Public 生活その他2_行わず_B As Boolean
    Public 生活その他2_行わず_A As Boolean
    Public 生活その他2_使用器具 As String
    Public 生活その他2_全介助_C As Boolean
    Public 生活その他2_全介助_B As Boolean
    Public 生活その他2_全介助_A As Boolean
    Public 生活その他2_介護内容 As String
    Public 生活その他2_一部介助_C As Boolean
    Public 生活その他2_一部介助_B As Boolean
    Public 生活その他2_一部介助_A As Boolean
    Public 生活その他2_見守り_C As Boolean
    Public 生活その他2_見守り_B As Boolean
    ''' <summary>
    ''' A text item separate from the 外出_ row of ticks above. Each prints on its own when its column
    ''' has a bound control and a value.
    ''' </summary>
    Public 外出 As String
    Public 退院後利用資源 As String
    Public 余暇活動 As String
    Public 社会活動 As String
    Public 家庭内役割 As String
    Public 退院先_その他 As String
    Public 退院先 As String
    Public 認知症に関する評価 As String
    Public 心身機能_その他 As String
    Public 心身機能_関節痛 As String
    Public 心身機能_拘縮 As String
    Public 心身機能_高次脳機能障害 As String
    Public 心身機能_感覚機能障害 As String
    Public 心身機能_運動機能障害 As String
    Public 生活不活発病 As String
    Public 健康状態 As String
    Public 合併疾患_中黒コントロール状態 As String
    Public 移動その他_重点項目 As String
    Public 移動その他_自立_C As Boolean
    Public 移動その他_自立_B As Boolean
    Public 移動その他_自立_A As Boolean
    Public 移動その他_行わず_C As Boolean
    Public 移動その他_行わず_B As Boolean
    Public 移動その他_行わず_A As Boolean
    Public 移動その他_見守り_C As Boolean
    Public 移動その他_見守り_B As Boolean
    Public 移動その他_見守り_A As Boolean
    Public 移動その他_使用器具 As String
    Public 移動その他_到達時期 As String
    Public 移動その他_全介助_C As Boolean
    Public 移動その他_全介助_B As Boolean
    Public 移動その他_全介助_A As Boolean
    Public 移動その他_一部介助_C As Boolean
    Public 移動その他_一部介助_B As Boolean
    Public 移動その他_一部介助_A As Boolean
    Public 移動その他_介護内容 As String
    Public 移動_PTOTST_実施内容頻度 As String
    Public 屋外移動_自立_C As Boolean
    Public 屋外移動_自立_B As Boolean
    Public 屋外移動_自立_A As Boolean
    Public 起居その他_自立_C As Boolean
    Public 起居その他_自立_B As Boolean
    Public 起居その他_自立_A As Boolean
    Public 起居その他_使用器具 As String
    Public 起居その他_行わず_C As Boolean
    Public 起居その他_行わず_B As Boolean
    Public 起居その他_行わず_A As Boolean
    Public 起居その他_全介助_C As Boolean
    Public 起居その他_全介助_B As Boolean
    Public 起居その他_全介助_A As Boolean
    Public 起居その他_介護内容 As String
    Public 起居その他_一部介助_C As Boolean
    Public 起居その他_一部介助_B As Boolean
    Public 起居その他_一部介助_A As Boolean
    Public 起居その他_見守り_C As Boolean
    Public 起居その他_見守り_B As Boolean
    Public 起居その他_見守り_A As Boolean
    Public 起居その他_到達時期 As String
    Public 起居その他_重点項目 As String
    Public 立位_自立_C As Boolean
    Public 立位_自立_B As Boolean
    Public 立位_自立_A As Boolean
    Public 立位_見守り_C As Boolean
    Public 立位_見守り_B As Boolean
    Public 立位_見守り_A As Boolean
    Public 立位_一部介助_C As Boolean
    Public 立位_一部介助_B As Boolean
    Public 立位_一部介助_A As Boolean
    Public 立位_介護内容 As String
    Public 立位_全介助_C As Boolean
    Public 立位_全介助_B As Boolean
    Public 立位_全介助_A As Boolean
    Public 立位_使用器具 As String
    Public 立位_行わず_C As Boolean
    Public 立位_行わず_B As Boolean
    Public 立位_行わず_A As Boolean
    Public 立位_到達時期 As String
    Public 立位_重点項目 As String
    Public 立ち上がり_自立_C As Boolean
    Public 立ち上がり_自立_B As Boolean
    Public 立ち上がり_自立_A As Boolean
    Public 立ち上がり_見守り_C As Boolean
    Public 立ち上がり_見守り_B As Boolean
    Public 立ち上がり_見守り_A As Boolean
    Public 立ち上がり_一部介助_C As Boolean
    Public 立ち上がり_一部介助_B As Boolean
    Public 立ち上がり_一部介助_A As Boolean
    Public 立ち上がり_介護内容 As String
    Public 立ち上がり_全介助_C As Boolean
    Public 立ち上がり_全介助_B As Boolean
    Public 立ち上がり_全介助_A As Boolean
    Public 立ち上がり_使用器具 As String
    Public 立ち上がり_行わず_C As Boolean
    Public 立ち上がり_行わず_B As Boolean
    Public 立ち上がり_行わず_A As Boolean
    Public 立ち上がり_到達時期 As String
    Public 立ち上がり_重点項目 As String
    Public 座位_自立_C As Boolean
    Public 座位_自立_B As Boolean
    Public 座位_自立_A As Boolean
    Public 座位_到達時期 As String
    Public 座位_重点項目 As String
    Public 座位_見守り_C As Boolean
    Public 座位_見守り_B As Boolean
    Public 座位_見守り_A As Boolean
    Public 座位_一部介助_C As Boolean
    Public 座位_一部介助_B As Boolean
    Public 座位_一部介助_A As Boolean
    Public 生活その他2_見守り_A As Boolean
    Public 生活その他2_到達時期 As String
    Public 生活その他2_重点項目 As String
    Public 家事_自立_C As Boolean
    Public 家事_自立_B As Boolean
    Public 家事_自立_A As Boolean
    Public 家事_行わず_C As Boolean
    Public 家事_行わず_B As Boolean
    Public 家事_行わず_A As Boolean
    Public 家事_使用器具 As String
    Public 家事_全介助_C As Boolean
    Public 家事_全介助_B As Boolean
    Public 家事_全介助_A As Boolean
    Public 家事_介護内容 As String
    Public 家事_重点項目 As String
    Public 家事_一部介助_C As Boolean
    Public 家事_一部介助_B As Boolean
    Public 家事_一部介助_A As Boolean
    Public 家事_見守り_C As Boolean
    Public 家事_見守り_B As Boolean
    Public 家事_見守り_A As Boolean
    Public 家事_到達時期 As String
    Public 生活その他1_自立_C As Boolean
    Public 生活その他1_自立_B As Boolean
    Public 生活その他1_自立_A As Boolean
    Public 生活その他1_行わず_C As Boolean
    Public 生活その他1_行わず_B As Boolean
    Public 生活その他1_行わず_A As Boolean
    Public 生活その他1_使用器具 As String
    Public 生活その他1_全介助_C As Boolean
    Public 生活その他1_全介助_B As Boolean
    Public 生活その他1_全介助_A As Boolean
    Public 生活その他1_介護内容 As String
    Public 生活その他1_見守り_C As Boolean
    Public 生活その他1_見守り_B As Boolean
    Public 生活その他1_見守り_A As Boolean
    Public 生活その他1_重点項目 As String
    Public 生活その他1_到達時期 As String
    Public 生活その他1_一部介助_C As Boolean
    Public 生活その他1_一部介助_B As Boolean
    Public 生活その他1_一部介助_A As Boolean
    Public コミュニケーション_自立_C As Boolean
    Public コミュニケーション_自立_B As Boolean
    Public コミュニケーション_自立_A As Boolean
    Public コミュニケーション_行わず_C As Boolean
    Public コミュニケーション_行わず_B As Boolean
    Public コミュニケーション_行わず_A As Boolean
    Public コミュニケーション_使用器具 As String
    Public コミュニケーション_全介助_C As Boolean
    Public コミュニケーション_全介助_B As Boolean
    Public コミュニケーション_全介助_A As Boolean
    Public コミュニケーション_介護内容 As String
    Public コミュニケーション_一部介助_C As Boolean
    Public コミュニケーション_一部介助_B As Boolean
    Public コミュニケーション_一部介助_A As Boolean
    Public コミュニケーション_見守り_C As Boolean
    Public コミュニケーション_見守り_B As Boolean
    Public コミュニケーション_見守り_A As Boolean
    Public コミュニケーション_到達時期 As String
    Public コミュニケーション_重点項目 As String
    Public 外出_自立_C As Boolean
    Public 外出_自立_B As Boolean
    Public 外出_自立_A As Boolean
    Public 外出_行わず_C As Boolean
    Public 外出_行わず_B As Boolean
    Public 外出_行わず_A As Boolean
    Public 整容_到達時期 As String
    Public 整容_重点項目 As String
    Public 排泄_夜_自立_C As Boolean
    Public 排泄_夜_自立_B As Boolean
    Public 排泄_夜_自立_A As Boolean
    Public 排泄_夜_見守り_C As Boolean
    Public 排泄_夜_見守り_B As Boolean
    Public 排泄_夜_見守り_A As Boolean
    Public 排泄_夜_一部介助_C As Boolean
    Public 排泄_夜_一部介助_B As Boolean
    Public 排泄_夜_一部介助_A As Boolean
    Public 排泄_夜_介護内容 As String
    Public 排泄_夜_全介助_C As Boolean
    Public 排泄_夜_全介助_B As Boolean
    Public 排泄_夜_全介助_A As Boolean
    Public 排泄_夜_使用器具 As String
    Public 排泄_夜_行わず_C As Boolean
    Public 排泄_夜_行わず_B As Boolean
    Public 排泄_夜_行わず_A As Boolean
    Public 排泄_夜_到達時期 As String
    Public 排泄_夜_重点項目 As String
    Public 排泄_昼_自立_C As Boolean
    Public 排泄_昼_自立_B As Boolean
    Public 排泄_昼_自立_A As Boolean
    Public 排泄_昼_見守り_C As Boolean
    Public 排泄_昼_見守り_B As Boolean
    Public 排泄_昼_見守り_A As Boolean
    Public 排泄_昼_一部介助_C As Boolean
    Public 排泄_昼_一部介助_B As Boolean
    Public 排泄_昼_一部介助_A As Boolean
    Public 排泄_昼_介護内容 As String
    Public 排泄_昼_全介助_C As Boolean
    Public 排泄_昼_全介助_B As Boolean
    Public 排泄_昼_全介助_A As Boolean
    Public 排泄_昼_使用器具 As String
    Public 排泄_昼_行わず_C As Boolean
    Public 排泄_昼_行わず_B As Boolean
    Public 排泄_昼_行わず_A As Boolean
    Public 排泄_昼_到達時期 As String
    Public 排泄_昼_重点項目 As String
    Public 生活_留意点 As String
    Public 食事_到達時期 As String
    Public 食事_自立_C As Boolean
    Public 食事_自立_B As Boolean
    Public 食事_自立_A As Boolean
    Public 食事_見守り_C As Boolean
    Public 食事_見守り_B As Boolean
    Public 食事_見守り_A As Boolean
    Public 食事_一部介助_C As Boolean
    Public 食事_一部介助_B As Boolean
    Public 食事_一部介助_A As Boolean
    Public 食事_介護内容 As String
    Public 食事_全介助_C As Boolean
    Public 食事_全介助_B As Boolean
    Public 食事_全介助_A As Boolean
    Public 食事_使用器具 As String
    Public 食事_行わず_C As Boolean
    Public 食事_行わず_B As Boolean
    Public 食事_行わず_A As Boolean
    Public 食事_重点項目 As String
    Public 生活_看護介護_実施内容頻度 As String
    Public 生活_PTOTST_実施内容頻度 As String
    Public 座位_介護内容 As String
    Public 座位_全介助_C As Boolean
    Public 座位_全介助_B As Boolean
    Public 座位_全介助_A As Boolean
    Public 座位_使用器具 As String
    Public 座位_行わず_C As Boolean
    Public 座位_行わず_B As Boolean
    Public 座位_行わず_A As Boolean
    Public 起きあがり_自立_C As Boolean
    Public 起きあがり_自立_B As Boolean
    Public 起きあがり_自立_A As Boolean
    Public 起きあがり_重点項目 As String
    Public 起きあがり_到達時期 As String
    Public 起きあがり_見守り_C As Boolean
    Public 起きあがり_見守り_B As Boolean
    Public 起きあがり_見守り_A As Boolean
    Public 起きあがり_一部介助_C As Boolean
    Public 起きあがり_一部介助_B As Boolean
    Public 起きあがり_一部介助_A As Boolean
    Public 起きあがり_介護内容 As String
    Public 起きあがり_全介助_C As Boolean
    Public 起きあがり_全介助_B As Boolean
    Public 起きあがり_全介助_A As Boolean
    Public 起きあがり_使用器具 As String
    Public 起きあがり_行わず_C As Boolean
    Public 起きあがり_行わず_B As Boolean
    Public 起きあがり_行わず_A As Boolean
    Public 起居摂食_留意点 As String
    Public 起居摂食_PTOTST_実施内容頻度 As String
    Public 起居摂食_看護介護_実施内容頻度 As String
    Public ご家族の希望 As String
    Public ご家族の希望_年月日 As Date
    Public 本人の希望 As String
    Public 本人の希望_年月日 As Date
    Public リハビリテーションプログラム As String
    Public 生活目標 As String
    Public 病気との関係で気をつけること As String
    Public ご家族にお願いしたいこと As String
    Public ご本人に行ってもらうこと As String
    Public 備考 As String
    Public 前回作成時からの改善変化 As String
    Public 前回作成時からの改善変化_年月日 As Date
    ''' <summary>
    ''' The team is kept as three groups: PTOTST, 看護介護, and a further group whose name is stored
    ''' here. Each group has four members, and each member has a 職種.
    ''' </summary>
    Public チームその他_名称 As String
    Public チームその他_4 As String
    Public チームその他_4_職種 As String
    Public チームその他_2 As String
    Public チームその他_3 As String
    Public チームその他_3_職種 As String
    Public チームその他_1 As String
    Public チームその他_2_職種 As String
    Public チームその他_1_職種 As String
    Public チーム看護介護_4 As String
    Public チーム看護介護_4_職種 As String
    Public チーム看護介護_2 As String
    Public チーム看護介護_3_職種 As String
    Public チーム看護介護_3 As String
    Public チーム看護介護_2_職種 As String
    Public チーム看護介護_1 As String
    Public チーム看護介護_1_職種 As String
    Public チームPTOTST_4 As String
    Public チームPTOTST_4_職種 As String
    Public チームPTOTST_2 As String
    Public チームPTOTST_3 As String
    Public チームPTOTST_3_職種 As String
    Public チームPTOTST_1 As String
    Public チームPTOTST_2_職種 As String
    Public チームPTOTST_1_職種 As String
    Public 担当医 As String
    Public 要介護度 As String
    Public 計画評価実施日 As Date
    Public 作成年月日 As Date
    Public 作成ステータス As String

    ''' <summary>
    ''' Builds a plan for its table with no item list. The key columns are registered by the other
    ''' constructor, which this one calls.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_サービス計画_提供_リハビリ実施計画書")
    End Sub

    ''' <summary>
    ''' Hands the items and the table name to cデータ_基本, then passes the three key columns FK_利用者,
    ''' 作成番号 and 登録seq番号 to ModifyList.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("FK_利用者")
        ModifyList("作成番号")
        ModifyList("登録seq番号")
    End Sub

    ''' <summary>A new plan takes the next 登録seq番号 of the table and the next 作成番号 among the selected client's.</summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        ' Only a new record is numbered, so saving an existing plan again keeps both numbers. The
        ' two fields are handed over to receive the new values, and the client is read from
        ' mFirstCare_共通情報.Selected利用者Key rather than from FK_利用者.
        If isNew Then
            Get新規_登録seq番号と作成番号(adoObj, SQL_TblName, mFirstCare_共通情報.Selected利用者Key, 登録seq番号, 作成番号)
        End If
        ' The result is True whether or not numbers were taken, so this step never stops a save
        ' through its return value.
        Return True
    End Function

    ''' <summary>
    ''' Returns the runtime type, so a class derived from this one reports itself rather than this
    ''' class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function

    ''' <summary>
    ''' Part 1 covers tab 0, which holds the items outside any tab page, and tab pages 1 to 4, the
    ''' first four tabs of the control.
    ''' </summary>
    Public Sub Printリハビリテーション実施計画書1(ByVal printWidth As Integer)
        Print計画書("リハビリテーション実施計画書 (1)", 0, 4, printWidth)
    End Sub

    ''' <summary>
    ''' Part 2 starts at the fifth tab page. The 99 only bounds the range, so every later tab up to
    ''' the 99th falls in it.
    ''' </summary>
    Public Sub Printリハビリテーション実施計画書2(ByVal printWidth As Integer)
        Print計画書("リハビリテーション実施計画書 (2)", 5, 99, printWidth)
    End Sub

    ''' <summary>
    ''' The pages of one part, as the plans print: the title, the client, then each tab of the screen from
    ''' 最初のタブ to 最後のタブ (0 being the items above the tabs) under its name, its entered items in the
    ''' screen's order under the captions the screen gives them; ticked boxes print ○, empty items are left out.
    ''' Only the screen's items print (the record must come from the screen), so the keys do not.
    ''' </summary>
    Private Sub Print計画書(ByVal タイトル As String, ByVal 最初のタブ As Integer, ByVal 最後のタブ As Integer, ByVal printWidth As Integer)
        ' Values are read off this object by m項目一覧印刷.Get項目 and re-keyed into column-name form with
        ' Convertフィールド名, so they can be found by it.DB_項目名 below. If two fields convert to the
        ' same key, the later one wins.
        Dim 値 As New Dictionary(Of String, String)
        For Each kv As KeyValuePair(Of String, String) In m項目一覧印刷.Get項目(Me, GetType(cデータ_リハビリテーション実施計画書))
            値(Convertフィールド名(en.フィールド名_変換モード.VB文字から特殊文字へ変換, kv.Key)) = kv.Value
        Next
        ' tab, place on the tab, tab name, caption, value
        Dim 行 As New List(Of Tuple(Of Integer, Integer, String, String, String))
        ' Records columns already printed. When two items name the same column, only the first one
        ' with a control and a value prints, because Add returns False on a repeat.
        Dim 済 As New HashSet(Of String)
        For Each it As cItemData In ItemList
            ' The checks short-circuit in order, so 済.Add runs only for an item that has a control
            ' and a non-empty value. An unbound or empty item therefore never blocks a later bound
            ' one for the same column.
            If it.画面_コントロール Is Nothing OrElse Not 値.ContainsKey(it.DB_項目名) OrElse "" = 値(it.DB_項目名) OrElse Not 済.Add(it.DB_項目名) Then Continue For
            ' 位置 is the control's offset from its tab page, summed over the control and every
            ' container between them. タブ stays 0 and タブ名 stays empty when the walk reaches the
            ' Form, or runs out of parents, without meeting a TabPage.
            Dim p As Control = it.画面_コントロール, 位置 As Integer = 0, タブ As Integer = 0, タブ名 As String = ""
            While p IsNot Nothing AndAlso Not TypeOf p Is Form
                ' The page's index in its TabControl plus one gives the tab number, which keeps 0
                ' free for items outside the tabs. The page's own offset is not added, because the
                ' loop leaves here first.
                If TypeOf p Is TabPage Then
                    タブ = DirectCast(p.Parent, TabControl).TabPages.IndexOf(DirectCast(p, TabPage)) + 1
                    タブ名 = p.Text
                    Exit While
                End If
                位置 += p.Top * 10000 + p.Left
                p = p.Parent
            End While
            ' Items outside this part's tab range are dropped. The sort that follows orders the
            ' rest by tab number, then by 位置, which gives the screen's top-to-bottom,
            ' left-to-right order within each tab.
            If タブ >= 最初のタブ AndAlso タブ <= 最後のタブ Then 行.Add(Tuple.Create(タブ, 位置, タブ名, 見出し(it), 値(it.DB_項目名)))
        Next
        行.Sort(Function(a, b) If(a.Item1 <> b.Item1, a.Item1.CompareTo(b.Item1), a.Item2.CompareTo(b.Item2)))

        ' All cells of this part go into pd, and pd is added to the print list once, after the
        ' last row.
        Dim pd As New List(Of c印刷_Cell)
        ' Title cell: centred, unframed, full print width, 60 high and starting 50 down. It is
        ' given pd when it is created and is not added to pd anywhere else here.
        With New c印刷_Cell(pd)
            .FontSet(15, "ＭＳ ゴシック", True)
            .Text1 = タイトル
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .top = 50
            .height = 60
            .width = printWidth
        End With
        ' Rows start at 150, below the title, which ends at 110. Only the 20-unit gap before each
        ' tab heading is added here; every other advance of top is left to Print見出し行.
        Dim top As Integer = 150
        ' An empty user key skips the cache lookup and prints a blank name.
        Dim 利用者名 As String = If("" = FK_利用者, "", mCashManager.Get利用者情報(FK_利用者).simei)
        ' The client's name goes through ConvertSecretString with the plan and assessment print
        ' option from PropIni, so that setting decides how the name appears on paper.
        m項目一覧印刷.Print見出し行(m印刷処理.PrintDataListOfList, pd, top, "利用者氏名", ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 利用者名, 0), printWidth)
        ' Starting at -1 matches no tab, since tabs number from 0, so the first row always counts
        ' as a change of tab.
        Dim 前のタブ As Integer = -1
        For Each r In 行
            ' A heading prints whenever the tab changes. Tab 0 has no name, so the items above the
            ' tabs print straight under the client's name with no heading.
            If r.Item1 <> 前のタブ AndAlso "" <> r.Item3 Then
                top += 20
                m項目一覧印刷.Print見出し行(m印刷処理.PrintDataListOfList, pd, top, r.Item3, "", printWidth, printWidth)
            End If
            前のタブ = r.Item1
            ' Caption and value come from the tuple built above, and rows print in the sorted
            ' order.
            m項目一覧印刷.Print見出し行(m印刷処理.PrintDataListOfList, pd, top, r.Item4, r.Item5, printWidth)
        Next
        m印刷処理.PrintDataListOfList.Add(pd)
    End Sub

    ''' <summary>
    ''' The caption the screen gives a box: a tick box's own text, else the label nearest above or to the
    ''' left of it in its frame (after the frame's title where the label only adds a note in brackets),
    ''' else the frame's title; boxes of a table without captions of their own (the A/B/C ticks, the rows'
    ''' cells) take the row and column their name holds, as the table heads them.
    ''' </summary>
    Private Shared Function 見出し(ByVal it As cItemData) As String
        Dim c As Control = it.画面_コントロール
        ' A box with more than one character of text is its own caption, stripped of □ and
        ' full-width colons at its ends; for example, □自立： gives 自立. One-letter boxes, such as the
        ' A/B/C ticks, fall through to the checks below.
        If TypeOf c Is CheckBox AndAlso c.Text.Length > 1 Then Return c.Text.Trim("□"c, "："c)
        ' The nearest label is searched for only among the box's siblings in the same container.
        Dim ラベル As Control = Nothing, 距離 As Integer = Integer.MaxValue
        For Each l As Control In c.Parent.Controls
            ' A label counts only if it has text and starts at most 5 units below and at most 5
            ' units to the right of the box's top-left corner. This lets a label on the same line
            ' that sits slightly lower still count.
            If Not TypeOf l Is Label OrElse "" = l.Text OrElse l.Top > c.Top + 5 OrElse l.Left > c.Left + 5 Then Continue For
            ' Vertical gaps weigh four times as much as horizontal ones. A label 20 above the box
            ' at the same Left scores 80, and one on the box's row 60 to the left scores 60, so
            ' the label on the row wins.
            Dim d As Integer = (c.Top - l.Top) * 4 + (c.Left - l.Left)
            ' Only a strictly smaller score replaces the current label, so on a tie the label met
            ' first in Controls is kept.
            If d < 距離 Then ラベル = l : 距離 = d
        Next
        ' Climbs from the box's container to the nearest GroupBox or TabPage, or to Nothing if
        ' neither is above it.
        Dim 枠 As Control = c.Parent
        While 枠 IsNot Nothing AndAlso Not TypeOf 枠 Is GroupBox AndAlso Not TypeOf 枠 Is TabPage
            枠 = 枠.Parent
        End While
        ' Only a GroupBox lends its title. A TabPage gives an empty frame name, since its text
        ' already prints as the tab heading.
        Dim 枠名 As String = If(TypeOf 枠 Is GroupBox, 枠.Text.Trim(), "")
        ' A label that opens with a full-width bracket only adds a note, so the frame's title goes
        ' in front of it; for example, frame 使用器具 with label （例） gives 使用器具（例）. □ and both kinds
        ' of colon are trimmed off the label's ends.
        If ラベル IsNot Nothing Then Return If(ラベル.Text.StartsWith("（"), 枠名, "") & ラベル.Text.Trim("□"c, "："c, ":"c)
        ' With no usable label, the frame's title serves on its own.
        If "" <> 枠名 Then Return 枠名
        Dim 名 As String = Replace(it.DB_項目名, "_", "　")
        ' For a tick box, the last part of the name is replaced by the box's own text. If the name
        ' has no separator, LastIndexOf gives -1 and Substring(0, 0) is empty, so only the box's
        ' text remains.
        If TypeOf c Is CheckBox Then 名 = 名.Substring(0, 名.LastIndexOf("　"c) + 1) & c.Text
        Return 名
    End Function
End Class
