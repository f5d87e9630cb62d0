Partial Class frmSMSSend
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너에 필요합니다.
    'Windows Form 디자이너를 사용하여 수정하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSMSSend))
        Me.spr_Message_Sheet1.Cells.Get(15, 3).Value = "〔"
        Me.spr_Message_Sheet1.Cells.Get(15, 4).Value = "〕"
        Me.spr_Message_Sheet1.Cells.Get(15, 5).Value = "〈"
        Me.spr_Message_Sheet1.Cells.Get(15, 6).Value = "〉"
        Me.spr_Message_Sheet1.Cells.Get(15, 7).Value = "《"
        Me.spr_Message_Sheet1.Cells.Get(15, 8).Value = "》"
        Me.spr_Message_Sheet1.Cells.Get(15, 9).Value = "「"
        Me.spr_Message_Sheet1.Cells.Get(16, 0).Value = "」"
        Me.spr_Message_Sheet1.Cells.Get(16, 1).Value = "『"
        Me.spr_Message_Sheet1.Cells.Get(16, 2).Value = "』"
        Me.spr_Message_Sheet1.Cells.Get(16, 3).Value = "【"
        Me.spr_Message_Sheet1.Cells.Get(16, 4).Value = "】"
        Me.spr_Message_Sheet1.Cells.Get(16, 5).Value = "±"
        Me.spr_Message_Sheet1.Cells.Get(16, 6).Value = "×"
        Me.spr_Message_Sheet1.Cells.Get(16, 7).Value = "÷"
        Me.spr_Message_Sheet1.Cells.Get(16, 8).Value = "≠"
        Me.spr_Message_Sheet1.Cells.Get(16, 9).Value = "≤"
        Me.spr_Message_Sheet1.Cells.Get(17, 0).Value = "≥"
        Me.spr_Message_Sheet1.Cells.Get(17, 1).Value = "∞"
        Me.spr_Message_Sheet1.Cells.Get(17, 2).Value = "∴"
        Me.spr_Message_Sheet1.Cells.Get(17, 3).Value = "°"
        Me.spr_Message_Sheet1.Cells.Get(17, 4).Value = "′"
        Me.spr_Message_Sheet1.Cells.Get(17, 5).Value = "″"
        Me.spr_Message_Sheet1.Cells.Get(17, 6).Value = "℃"
        Me.spr_Message_Sheet1.Cells.Get(17, 7).Value = "Å"
        Me.spr_Message_Sheet1.Cells.Get(17, 8).Value = "￠"
        Me.spr_Message_Sheet1.Cells.Get(17, 9).Value = "￡"
        Me.spr_Message_Sheet1.Cells.Get(18, 0).Value = "￥"
        Me.spr_Message_Sheet1.Cells.Get(18, 1).Value = "♂"
        Me.spr_Message_Sheet1.Cells.Get(18, 2).Value = "♀"
        Me.spr_Message_Sheet1.Cells.Get(18, 3).Value = "∠"
        Me.spr_Message_Sheet1.Cells.Get(18, 4).Value = "⊥"
        Me.spr_Message_Sheet1.Cells.Get(18, 5).Value = "⌒"
        Me.spr_Message_Sheet1.Cells.Get(18, 6).Value = "∂"
        Me.spr_Message_Sheet1.Cells.Get(18, 7).Value = "≡"
        Me.spr_Message_Sheet1.Cells.Get(18, 8).Value = "≒"
        Me.spr_Message_Sheet1.Cells.Get(18, 9).Value = "§"
        Me.spr_Message_Sheet1.Cells.Get(19, 0).Value = "※"
        Me.spr_Message_Sheet1.Cells.Get(19, 1).Value = "ⅰ"
        Me.spr_Message_Sheet1.Cells.Get(19, 2).Value = "ⅱ"
        Me.spr_Message_Sheet1.Cells.Get(19, 3).Value = "ⅲ"
        Me.spr_Message_Sheet1.Cells.Get(19, 4).Value = "ⅳ"
        Me.spr_Message_Sheet1.Cells.Get(19, 5).Value = "ⅴ"
        Me.spr_Message_Sheet1.Cells.Get(19, 6).Value = "ⅵ"
        Me.spr_Message_Sheet1.Cells.Get(19, 7).Value = "ⅶ"
        Me.spr_Message_Sheet1.Cells.Get(19, 8).Value = "ⅷ"
        Me.spr_Message_Sheet1.Cells.Get(19, 9).Value = "ⅸ"
        Me.spr_Message_Sheet1.Cells.Get(20, 0).Value = "ⅹ"
        Me.spr_Message_Sheet1.Cells.Get(20, 1).Value = "Ⅰ"
        Me.spr_Message_Sheet1.Cells.Get(20, 2).Value = "Ⅱ"
        Me.spr_Message_Sheet1.Cells.Get(20, 3).Value = "Ⅲ"
        Me.spr_Message_Sheet1.Cells.Get(20, 4).Value = "Ⅳ"
        Me.spr_Message_Sheet1.Cells.Get(20, 5).Value = "Ⅴ"
        Me.spr_Message_Sheet1.Cells.Get(20, 6).Value = "Ⅵ"
        Me.spr_Message_Sheet1.Cells.Get(20, 7).Value = "Ⅶ"
        Me.spr_Message_Sheet1.Cells.Get(20, 8).Value = "Ⅷ"
        Me.spr_Message_Sheet1.Cells.Get(20, 9).Value = "Ⅸ"
        Me.spr_Message_Sheet1.Cells.Get(21, 0).Value = "Ⅹ"
        Me.spr_Message_Sheet1.Cells.Get(21, 1).Value = "Α"
        Me.spr_Message_Sheet1.Cells.Get(21, 2).Value = "Β"
        Me.spr_Message_Sheet1.Cells.Get(21, 3).Value = "Γ"
        Me.spr_Message_Sheet1.Cells.Get(21, 4).Value = "Δ"
        Me.spr_Message_Sheet1.Cells.Get(21, 5).Value = "Ε"
        Me.spr_Message_Sheet1.Cells.Get(21, 6).Value = "Ζ"
        Me.spr_Message_Sheet1.Cells.Get(21, 7).Value = "Η"
        Me.spr_Message_Sheet1.Cells.Get(21, 8).Value = "Θ"
        Me.spr_Message_Sheet1.Cells.Get(21, 9).Value = "Ι"
        Me.spr_Message_Sheet1.Cells.Get(22, 0).Value = "Κ"
        Me.spr_Message_Sheet1.Cells.Get(22, 1).Value = "Λ"
        Me.spr_Message_Sheet1.Cells.Get(22, 2).Value = "Μ"
        Me.spr_Message_Sheet1.Cells.Get(22, 3).Value = "Ν"
        Me.spr_Message_Sheet1.Cells.Get(22, 4).Value = "Ξ"
        Me.spr_Message_Sheet1.Cells.Get(22, 5).Value = "Π"
        Me.spr_Message_Sheet1.Cells.Get(22, 6).Value = "Ρ"
        Me.spr_Message_Sheet1.Cells.Get(22, 7).Value = "Σ"
        Me.spr_Message_Sheet1.Cells.Get(22, 8).Value = "Τ"
        Me.spr_Message_Sheet1.Cells.Get(22, 9).Value = "Υ"
        Me.spr_Message_Sheet1.Cells.Get(23, 0).Value = "Φ"
        Me.spr_Message_Sheet1.Cells.Get(23, 1).Value = "Χ"
        Me.spr_Message_Sheet1.Cells.Get(23, 2).Value = "Ψ"
        Me.spr_Message_Sheet1.Cells.Get(23, 3).Value = "Ω"
        Me.spr_Message_Sheet1.Cells.Get(23, 4).Value = "α"
        Me.spr_Message_Sheet1.Cells.Get(23, 5).Value = "β"
        Me.spr_Message_Sheet1.Cells.Get(23, 6).Value = "γ"
        Me.spr_Message_Sheet1.Cells.Get(23, 7).Value = "δ"
        Me.spr_Message_Sheet1.Cells.Get(23, 8).Value = "ε"
        Me.spr_Message_Sheet1.Cells.Get(23, 9).Value = "ζ"
        Me.spr_Message_Sheet1.Cells.Get(24, 0).Value = "η"
        Me.spr_Message_Sheet1.Cells.Get(24, 1).Value = "ι"
        Me.spr_Message_Sheet1.Cells.Get(24, 2).Value = "κ"
        Me.spr_Message_Sheet1.Cells.Get(24, 3).Value = "λ"
        Me.spr_Message_Sheet1.Cells.Get(24, 4).Value = "μ"
        Me.spr_Message_Sheet1.Cells.Get(24, 5).Value = "ν"
        Me.spr_Message_Sheet1.Cells.Get(24, 6).Value = "ξ"
        Me.spr_Message_Sheet1.Cells.Get(24, 7).Value = "ο"
        Me.spr_Message_Sheet1.Cells.Get(24, 8).Value = "π"
        Me.spr_Message_Sheet1.Cells.Get(24, 9).Value = "ρ"
        Me.spr_Message_Sheet1.Cells.Get(25, 0).Value = "σ"
        Me.spr_Message_Sheet1.Cells.Get(25, 1).Value = "τ"
        Me.spr_Message_Sheet1.Cells.Get(25, 2).Value = "υ"
        Me.spr_Message_Sheet1.Cells.Get(25, 3).Value = "φ"
        Me.spr_Message_Sheet1.Cells.Get(25, 4).Value = "χ"
        Me.spr_Message_Sheet1.Cells.Get(25, 5).Value = "ψ"
        Me.spr_Message_Sheet1.Cells.Get(25, 6).Value = "ω"
        Me.spr_Message_Sheet1.Cells.Get(25, 7).Value = "─"
        Me.spr_Message_Sheet1.Cells.Get(25, 8).Value = "│"
        Me.spr_Message_Sheet1.Cells.Get(25, 9).Value = "┌"
        Me.spr_Message_Sheet1.Cells.Get(26, 0).Value = "┐"
        Me.spr_Message_Sheet1.Cells.Get(26, 1).Value = "┘"
        Me.spr_Message_Sheet1.Cells.Get(26, 2).Value = "└"
        Me.spr_Message_Sheet1.Cells.Get(26, 3).Value = "├"
        Me.spr_Message_Sheet1.Cells.Get(26, 4).Value = "┬"
        Me.spr_Message_Sheet1.Cells.Get(26, 5).Value = "┤"
        Me.spr_Message_Sheet1.Cells.Get(26, 6).Value = "┴"
        Me.spr_Message_Sheet1.Cells.Get(26, 7).Value = "┼"
        Me.spr_Message_Sheet1.Cells.Get(26, 8).Value = "㎕"
        Me.spr_Message_Sheet1.Cells.Get(26, 9).Value = "㎖"
        Me.spr_Message_Sheet1.Cells.Get(27, 0).Value = "㎗"
        Me.spr_Message_Sheet1.Cells.Get(27, 1).Value = "ℓ"
        Me.spr_Message_Sheet1.Cells.Get(27, 2).Value = "㎘"
        Me.spr_Message_Sheet1.Cells.Get(27, 3).Value = "㏄"
        Me.spr_Message_Sheet1.Cells.Get(27, 4).Value = "㎣"
        Me.spr_Message_Sheet1.Cells.Get(27, 5).Value = "㎤"
        Me.spr_Message_Sheet1.Cells.Get(27, 6).Value = "㎥"
        Me.spr_Message_Sheet1.Cells.Get(27, 7).Value = "㎦"
        Me.spr_Message_Sheet1.Cells.Get(27, 8).Value = "㎙"
        Me.spr_Message_Sheet1.Cells.Get(27, 9).Value = "㎚"
        Me.spr_Message_Sheet1.Cells.Get(28, 0).Value = "㎛"
        Me.spr_Message_Sheet1.Cells.Get(28, 1).Value = "㎜"
        Me.spr_Message_Sheet1.Cells.Get(28, 2).Value = "㎝"
        Me.spr_Message_Sheet1.Cells.Get(28, 3).Value = "㎞"
        Me.spr_Message_Sheet1.Cells.Get(28, 4).Value = "㎟"
        Me.spr_Message_Sheet1.Cells.Get(28, 5).Value = "㎠"
        Me.spr_Message_Sheet1.Cells.Get(28, 6).Value = "㎡"
        Me.spr_Message_Sheet1.Cells.Get(28, 7).Value = "㎢"
        Me.spr_Message_Sheet1.Cells.Get(28, 8).Value = "㏊"
        Me.spr_Message_Sheet1.Cells.Get(28, 9).Value = "㎍"
        Me.spr_Message_Sheet1.Cells.Get(29, 0).Value = "㎎"
        Me.spr_Message_Sheet1.Cells.Get(29, 1).Value = "㎏"
        Me.spr_Message_Sheet1.Cells.Get(29, 2).Value = "㏏"
        Me.spr_Message_Sheet1.Cells.Get(29, 3).Value = "㎈"
        Me.spr_Message_Sheet1.Cells.Get(29, 4).Value = "㎉"
        Me.spr_Message_Sheet1.Cells.Get(29, 5).Value = "㏈"
        Me.spr_Message_Sheet1.Cells.Get(29, 6).Value = "㎧"
        Me.spr_Message_Sheet1.Cells.Get(29, 7).Value = "㎨"
        Me.spr_Message_Sheet1.Cells.Get(29, 8).Value = "㎰"
        Me.spr_Message_Sheet1.Cells.Get(29, 9).Value = "㎱"
        Me.spr_Message_Sheet1.Cells.Get(30, 0).Value = "㎲"
        Me.spr_Message_Sheet1.Cells.Get(30, 1).Value = "㎳"
        Me.spr_Message_Sheet1.Cells.Get(30, 2).Value = "㎴"
        Me.spr_Message_Sheet1.Cells.Get(30, 3).Value = "㎵"
        Me.spr_Message_Sheet1.Cells.Get(30, 4).Value = "㎶"
        Me.spr_Message_Sheet1.Cells.Get(30, 5).Value = "㎷"
        Me.spr_Message_Sheet1.Cells.Get(30, 6).Value = "㎸"
        Me.spr_Message_Sheet1.Cells.Get(30, 7).Value = "㎹"
        Me.spr_Message_Sheet1.Cells.Get(30, 8).Value = "㎀"
        Me.spr_Message_Sheet1.Cells.Get(30, 9).Value = "㎁"
        Me.spr_Message_Sheet1.Cells.Get(31, 0).Value = "㎂"
        Me.spr_Message_Sheet1.Cells.Get(31, 1).Value = "㎃"
        Me.spr_Message_Sheet1.Cells.Get(31, 2).Value = "㎄"
        Me.spr_Message_Sheet1.Cells.Get(31, 3).Value = "㎺"
        Me.spr_Message_Sheet1.Cells.Get(31, 4).Value = "㎻"
        Me.spr_Message_Sheet1.Cells.Get(31, 5).Value = "㎼"
        Me.spr_Message_Sheet1.Cells.Get(31, 6).Value = "㎽"
        Me.spr_Message_Sheet1.Cells.Get(31, 7).Value = "㎾"
        Me.spr_Message_Sheet1.Cells.Get(31, 8).Value = "㎿"
        Me.spr_Message_Sheet1.Cells.Get(31, 9).Value = "㎐"
        Me.spr_Message_Sheet1.Cells.Get(32, 0).Value = "㎑"
        Me.spr_Message_Sheet1.Cells.Get(32, 1).Value = "㎒"
        Me.spr_Message_Sheet1.Cells.Get(32, 2).Value = "㎓"
        Me.spr_Message_Sheet1.Cells.Get(32, 3).Value = "㎔"
        Me.spr_Message_Sheet1.Cells.Get(32, 4).Value = "Ω"
        Me.spr_Message_Sheet1.Cells.Get(32, 5).Value = "㏀"
        Me.spr_Message_Sheet1.Cells.Get(32, 6).Value = "㏁"
        Me.spr_Message_Sheet1.Cells.Get(32, 7).Value = "㎊"
        Me.spr_Message_Sheet1.Cells.Get(32, 8).Value = "㎋"
        Me.spr_Message_Sheet1.Cells.Get(32, 9).Value = "㎌"
        Me.spr_Message_Sheet1.Cells.Get(33, 0).Value = "㏖"
        Me.spr_Message_Sheet1.Cells.Get(33, 1).Value = "㏅"
        Me.spr_Message_Sheet1.Cells.Get(33, 2).Value = "㎭"
        Me.spr_Message_Sheet1.Cells.Get(33, 3).Value = "㎮"
        Me.spr_Message_Sheet1.Cells.Get(33, 4).Value = "㎯"
        Me.spr_Message_Sheet1.Cells.Get(33, 5).Value = "㏛"
        Me.spr_Message_Sheet1.Cells.Get(33, 6).Value = "㎩"
        Me.spr_Message_Sheet1.Cells.Get(33, 7).Value = "㎪"
        Me.spr_Message_Sheet1.Cells.Get(33, 8).Value = "㎫"
        Me.spr_Message_Sheet1.Cells.Get(33, 9).Value = "㎬"
        Me.spr_Message_Sheet1.Cells.Get(34, 0).Value = "㏝"
        Me.spr_Message_Sheet1.Cells.Get(34, 1).Value = "㏐"
        Me.spr_Message_Sheet1.Cells.Get(34, 2).Value = "㏓"
        Me.spr_Message_Sheet1.Cells.Get(34, 3).Value = "㏃"
        Me.spr_Message_Sheet1.Cells.Get(34, 4).Value = "㏉"
        Me.spr_Message_Sheet1.Cells.Get(34, 5).Value = "㏜"
        Me.spr_Message_Sheet1.Cells.Get(34, 6).Value = "㏆"
        Me.spr_Message_Sheet1.Cells.Get(34, 7).Value = "Æ"
        Me.spr_Message_Sheet1.Cells.Get(34, 8).Value = "Ð"
        Me.spr_Message_Sheet1.Cells.Get(34, 9).Value = "ª"
        Me.spr_Message_Sheet1.Cells.Get(35, 0).Value = "Ħ"
        Me.spr_Message_Sheet1.Cells.Get(35, 1).Value = "Ĳ"
        Me.spr_Message_Sheet1.Cells.Get(35, 2).Value = "Ŀ"
        Me.spr_Message_Sheet1.Cells.Get(35, 3).Value = "Ł"
        Me.spr_Message_Sheet1.Cells.Get(35, 4).Value = "Ø"
        Me.spr_Message_Sheet1.Cells.Get(35, 5).Value = "Œ"
        Me.spr_Message_Sheet1.Cells.Get(35, 6).Value = "º"
        Me.spr_Message_Sheet1.Cells.Get(35, 7).Value = "Þ"
        Me.spr_Message_Sheet1.Cells.Get(35, 8).Value = "Ŧ"
        Me.spr_Message_Sheet1.Cells.Get(35, 9).Value = "Ŋ"
        Me.spr_Message_Sheet1.Cells.Get(36, 0).Value = "㉠"
        Me.spr_Message_Sheet1.Cells.Get(36, 1).Value = "㉡"
        Me.spr_Message_Sheet1.Cells.Get(36, 2).Value = "㉢"
        Me.spr_Message_Sheet1.Cells.Get(36, 3).Value = "㉣"
        Me.spr_Message_Sheet1.Cells.Get(36, 4).Value = "㉤"
        Me.spr_Message_Sheet1.Cells.Get(36, 5).Value = "㉥"
        Me.spr_Message_Sheet1.Cells.Get(36, 6).Value = "㉦"
        Me.spr_Message_Sheet1.Cells.Get(36, 7).Value = "㉧"
        Me.spr_Message_Sheet1.Cells.Get(36, 8).Value = "㉨"
        Me.spr_Message_Sheet1.Cells.Get(36, 9).Value = "㉩"
        Me.spr_Message_Sheet1.Cells.Get(37, 0).Value = "㉪"
        Me.spr_Message_Sheet1.Cells.Get(37, 1).Value = "㉫"
        Me.spr_Message_Sheet1.Cells.Get(37, 2).Value = "㉬"
        Me.spr_Message_Sheet1.Cells.Get(37, 3).Value = "㉭"
        Me.spr_Message_Sheet1.Cells.Get(37, 4).Value = "㉮"
        Me.spr_Message_Sheet1.Cells.Get(37, 5).Value = "㉯"
        Me.spr_Message_Sheet1.Cells.Get(37, 6).Value = "㉱"
        Me.spr_Message_Sheet1.Cells.Get(37, 7).Value = "㉲"
        Me.spr_Message_Sheet1.Cells.Get(37, 8).Value = "㉳"
        Me.spr_Message_Sheet1.Cells.Get(37, 9).Value = "㉴"
        Me.spr_Message_Sheet1.Cells.Get(38, 0).Value = "㉵"
        Me.spr_Message_Sheet1.Cells.Get(38, 1).Value = "㉶"
        Me.spr_Message_Sheet1.Cells.Get(38, 2).Value = "㉷"
        Me.spr_Message_Sheet1.Cells.Get(38, 3).Value = "㉸"
        Me.spr_Message_Sheet1.Cells.Get(38, 4).Value = "㉹"
        Me.spr_Message_Sheet1.Cells.Get(38, 5).Value = "㉺"
        Me.spr_Message_Sheet1.Cells.Get(38, 6).Value = "㉻"
        Me.spr_Message_Sheet1.Cells.Get(38, 7).Value = "ⓐ"
        Me.spr_Message_Sheet1.Cells.Get(38, 8).Value = "ⓑ"
        Me.spr_Message_Sheet1.Cells.Get(38, 9).Value = "ⓒ"
        Me.spr_Message_Sheet1.Cells.Get(39, 0).Value = "ⓓ"
        Me.spr_Message_Sheet1.Cells.Get(39, 1).Value = "ⓔ"
        Me.spr_Message_Sheet1.Cells.Get(39, 2).Value = "ⓕ"
        Me.spr_Message_Sheet1.Cells.Get(39, 3).Value = "ⓖ"
        Me.spr_Message_Sheet1.Cells.Get(39, 4).Value = "ⓗ"
        Me.spr_Message_Sheet1.Cells.Get(39, 5).Value = "ⓘ"
        Me.spr_Message_Sheet1.Cells.Get(39, 6).Value = "ⓙ"
        Me.spr_Message_Sheet1.Cells.Get(39, 7).Value = "ⓚ"
        Me.spr_Message_Sheet1.Cells.Get(39, 8).Value = "ⓛ"
        Me.spr_Message_Sheet1.Cells.Get(39, 9).Value = "ⓜ"
        Me.spr_Message_Sheet1.Cells.Get(40, 0).Value = "ⓝ"
        Me.spr_Message_Sheet1.Cells.Get(40, 1).Value = "ⓞ"
        Me.spr_Message_Sheet1.Cells.Get(40, 2).Value = "ⓟ"
        Me.spr_Message_Sheet1.Cells.Get(40, 3).Value = "ⓠ"
        Me.spr_Message_Sheet1.Cells.Get(40, 4).Value = "ⓡ"
        Me.spr_Message_Sheet1.Cells.Get(40, 5).Value = "ⓢ"
        Me.spr_Message_Sheet1.Cells.Get(40, 6).Value = "ⓣ"
        Me.spr_Message_Sheet1.Cells.Get(40, 7).Value = "ⓤ"
        Me.spr_Message_Sheet1.Cells.Get(40, 8).Value = "ⓥ"
        Me.spr_Message_Sheet1.Cells.Get(40, 9).Value = "ⓦ"
        Me.spr_Message_Sheet1.Cells.Get(41, 0).Value = "ⓧ"
        Me.spr_Message_Sheet1.Cells.Get(41, 1).Value = "ⓨ"
        Me.spr_Message_Sheet1.Cells.Get(41, 2).Value = "ⓩ"
        Me.spr_Message_Sheet1.Cells.Get(41, 3).Value = "①"
        Me.spr_Message_Sheet1.Cells.Get(41, 4).Value = "②"
        Me.spr_Message_Sheet1.Cells.Get(41, 5).Value = "③"
        Me.spr_Message_Sheet1.Cells.Get(41, 6).Value = "④"
        Me.spr_Message_Sheet1.Cells.Get(41, 7).Value = "⑤"
        Me.spr_Message_Sheet1.Cells.Get(41, 8).Value = "⑥"
        Me.spr_Message_Sheet1.Cells.Get(41, 9).Value = "⑦"
        Me.spr_Message_Sheet1.Cells.Get(42, 0).Value = "⑧"
        Me.spr_Message_Sheet1.Cells.Get(42, 1).Value = "⑨"
        Me.spr_Message_Sheet1.Cells.Get(42, 2).Value = "⑩"
        Me.spr_Message_Sheet1.Cells.Get(42, 3).Value = "⑪"
        Me.spr_Message_Sheet1.Cells.Get(42, 4).Value = "⑫"
        Me.spr_Message_Sheet1.Cells.Get(42, 5).Value = "⑬"
        Me.spr_Message_Sheet1.Cells.Get(42, 6).Value = "⑭"
        Me.spr_Message_Sheet1.Cells.Get(42, 7).Value = "⑮"
        Me.spr_Message_Sheet1.Cells.Get(42, 8).Value = "½"
        Me.spr_Message_Sheet1.Cells.Get(42, 9).Value = "⅓"
        Me.spr_Message_Sheet1.Cells.Get(43, 0).Value = "⅔"
        Me.spr_Message_Sheet1.Cells.Get(43, 1).Value = "¼"
        Me.spr_Message_Sheet1.Cells.Get(43, 2).Value = "¾"
        Me.spr_Message_Sheet1.Cells.Get(43, 3).Value = "⅛"
        Me.spr_Message_Sheet1.Cells.Get(43, 4).Value = "⅜"
        Me.spr_Message_Sheet1.Cells.Get(43, 5).Value = "⅝"
        Me.spr_Message_Sheet1.Cells.Get(43, 6).Value = "⅞"
        Me.spr_Message_Sheet1.Cells.Get(43, 7).Value = "æ"
        Me.spr_Message_Sheet1.Cells.Get(43, 8).Value = "đ"
        Me.spr_Message_Sheet1.Cells.Get(43, 9).Value = "ð"
        Me.spr_Message_Sheet1.Cells.Get(44, 0).Value = "ħ"
        Me.spr_Message_Sheet1.Cells.Get(44, 1).Value = "ı"
        Me.spr_Message_Sheet1.Cells.Get(44, 2).Value = "ĳ"
        Me.spr_Message_Sheet1.Cells.Get(44, 3).Value = "ĸ"
        Me.spr_Message_Sheet1.Cells.Get(44, 4).Value = "ŀ"
        Me.spr_Message_Sheet1.Cells.Get(44, 5).Value = "ł"
        Me.spr_Message_Sheet1.Cells.Get(44, 6).Value = "ø"
        Me.spr_Message_Sheet1.Cells.Get(44, 7).Value = "œ"
        Me.spr_Message_Sheet1.Cells.Get(44, 8).Value = "ß"
        Me.spr_Message_Sheet1.Cells.Get(44, 9).Value = "þ"
        Me.spr_Message_Sheet1.Cells.Get(45, 0).Value = "ŧ"
        Me.spr_Message_Sheet1.Cells.Get(45, 1).Value = "ŋ"
        Me.spr_Message_Sheet1.Cells.Get(45, 2).Value = "ŉ"
        Me.spr_Message_Sheet1.Cells.Get(45, 3).Value = "㈀"
        Me.spr_Message_Sheet1.Cells.Get(45, 4).Value = "㈁"
        Me.spr_Message_Sheet1.Cells.Get(45, 5).Value = "㈂"
        Me.spr_Message_Sheet1.Cells.Get(45, 6).Value = "㈃"
        Me.spr_Message_Sheet1.Cells.Get(45, 7).Value = "㈄"
        Me.spr_Message_Sheet1.Cells.Get(45, 8).Value = "㈆"
        Me.spr_Message_Sheet1.Cells.Get(45, 9).Value = "㈇"
        Me.spr_Message_Sheet1.Cells.Get(46, 0).Value = "㈈"
        Me.spr_Message_Sheet1.Cells.Get(46, 1).Value = "㈉"
        Me.spr_Message_Sheet1.Cells.Get(46, 2).Value = "㈊"
        Me.spr_Message_Sheet1.Cells.Get(46, 3).Value = "㈋"
        Me.spr_Message_Sheet1.Cells.Get(46, 4).Value = "㈌"
        Me.spr_Message_Sheet1.Cells.Get(46, 5).Value = "㈍"
        Me.spr_Message_Sheet1.Cells.Get(46, 6).Value = "㈎"
        Me.spr_Message_Sheet1.Cells.Get(46, 7).Value = "㈏"
        Me.spr_Message_Sheet1.Cells.Get(46, 8).Value = "㈐"
        Me.spr_Message_Sheet1.Cells.Get(46, 9).Value = "㈑"
        Me.spr_Message_Sheet1.Cells.Get(47, 0).Value = "㈒"
        Me.spr_Message_Sheet1.Cells.Get(47, 1).Value = "㈓"
        Me.spr_Message_Sheet1.Cells.Get(47, 2).Value = "㈔"
        Me.spr_Message_Sheet1.Cells.Get(47, 3).Value = "㈕"
        Me.spr_Message_Sheet1.Cells.Get(47, 4).Value = "㈖"
        Me.spr_Message_Sheet1.Cells.Get(47, 5).Value = "㈗"
        Me.spr_Message_Sheet1.Cells.Get(47, 6).Value = "㈘"
        Me.spr_Message_Sheet1.Cells.Get(47, 7).Value = "㈙"
        Me.spr_Message_Sheet1.Cells.Get(47, 8).Value = "㈚"
        Me.spr_Message_Sheet1.Cells.Get(47, 9).Value = "㈛"
        Me.spr_Message_Sheet1.Cells.Get(48, 0).Value = "⒜"
        Me.spr_Message_Sheet1.Cells.Get(48, 1).Value = "⒝"
        Me.spr_Message_Sheet1.Cells.Get(48, 2).Value = "⒞"
        Me.spr_Message_Sheet1.Cells.Get(48, 3).Value = "⒟"
        Me.spr_Message_Sheet1.Cells.Get(48, 4).Value = "⒠"
        Me.spr_Message_Sheet1.Cells.Get(48, 5).Value = "⒡"
        Me.spr_Message_Sheet1.Cells.Get(48, 6).Value = "⒢"
        Me.spr_Message_Sheet1.Cells.Get(48, 7).Value = "⒣"
        Me.spr_Message_Sheet1.Cells.Get(48, 8).Value = "⒤"
        Me.spr_Message_Sheet1.Cells.Get(48, 9).Value = "⒥"
        Me.spr_Message_Sheet1.Cells.Get(49, 0).Value = "⒦"
        Me.spr_Message_Sheet1.Cells.Get(49, 1).Value = "⒧"
        Me.spr_Message_Sheet1.Cells.Get(49, 2).Value = "⒨"
        Me.spr_Message_Sheet1.Cells.Get(49, 3).Value = "⒩"
        Me.spr_Message_Sheet1.Cells.Get(49, 4).Value = "⒪"
        Me.spr_Message_Sheet1.Cells.Get(49, 5).Value = "⒫"
        Me.spr_Message_Sheet1.Cells.Get(49, 6).Value = "⒬"
        Me.spr_Message_Sheet1.Cells.Get(49, 7).Value = "⒭"
        Me.spr_Message_Sheet1.Cells.Get(49, 8).Value = "⒯"
        Me.spr_Message_Sheet1.Cells.Get(49, 9).Value = "⒰"
        Me.spr_Message_Sheet1.Cells.Get(50, 0).Value = "⒱"
        Me.spr_Message_Sheet1.Cells.Get(50, 1).Value = "⒲"
        Me.spr_Message_Sheet1.Cells.Get(50, 2).Value = "⒳"
        Me.spr_Message_Sheet1.Cells.Get(50, 3).Value = "⒴"
        Me.spr_Message_Sheet1.Cells.Get(50, 4).Value = "⒵"
        Me.spr_Message_Sheet1.Cells.Get(50, 5).Value = "⑴"
        Me.spr_Message_Sheet1.Cells.Get(50, 6).Value = "⑵"
        Me.spr_Message_Sheet1.Cells.Get(50, 7).Value = "⑶"
        Me.spr_Message_Sheet1.Cells.Get(50, 8).Value = "⑷"
        Me.spr_Message_Sheet1.Cells.Get(50, 9).Value = "⑸"
        Me.spr_Message_Sheet1.Cells.Get(51, 0).Value = "⑹"
        Me.spr_Message_Sheet1.Cells.Get(51, 1).Value = "⑺"
        Me.spr_Message_Sheet1.Cells.Get(51, 2).Value = "⑻"
        Me.spr_Message_Sheet1.Cells.Get(51, 3).Value = "⑼"
        Me.spr_Message_Sheet1.Cells.Get(51, 4).Value = "⑽"
        Me.spr_Message_Sheet1.Cells.Get(51, 5).Value = "⑾"
        Me.spr_Message_Sheet1.Cells.Get(51, 6).Value = "⑿"
        Me.spr_Message_Sheet1.Cells.Get(51, 7).Value = "⒀"
        Me.spr_Message_Sheet1.Cells.Get(51, 8).Value = "⒁"
        Me.spr_Message_Sheet1.Cells.Get(51, 9).Value = "⒂"
        Me.spr_Message_Sheet1.Cells.Get(52, 0).Value = "¹"
        Me.spr_Message_Sheet1.Cells.Get(52, 1).Value = "²"
        Me.spr_Message_Sheet1.Cells.Get(52, 2).Value = "³"
        Me.spr_Message_Sheet1.Cells.Get(52, 3).Value = "⁴"
        Me.spr_Message_Sheet1.Cells.Get(52, 4).Value = "ⁿ"
        Me.spr_Message_Sheet1.Cells.Get(52, 5).Value = "₁"
        Me.spr_Message_Sheet1.Cells.Get(52, 6).Value = "₂"
        Me.spr_Message_Sheet1.Cells.Get(52, 7).Value = "₃"
        Me.spr_Message_Sheet1.Cells.Get(52, 8).Value = "₄"
        Me.spr_Message_Sheet1.Cells.Get(52, 9).Value = "А"
        Me.spr_Message_Sheet1.Cells.Get(53, 0).Value = "Б"
        Me.spr_Message_Sheet1.Cells.Get(53, 1).Value = "В"
        Me.spr_Message_Sheet1.Cells.Get(53, 2).Value = "Д"
        Me.spr_Message_Sheet1.Cells.Get(53, 3).Value = "Ё"
        Me.spr_Message_Sheet1.Cells.Get(53, 4).Value = "Ж"
        Me.spr_Message_Sheet1.Cells.Get(53, 5).Value = "З"
        Me.spr_Message_Sheet1.Cells.Get(53, 6).Value = "И"
        Me.spr_Message_Sheet1.Cells.Get(53, 7).Value = "Й"
        Me.spr_Message_Sheet1.Cells.Get(53, 8).Value = "К"
        Me.spr_Message_Sheet1.Cells.Get(53, 9).Value = "Л"
        Me.spr_Message_Sheet1.Cells.Get(54, 0).Value = "М"
        Me.spr_Message_Sheet1.Cells.Get(54, 1).Value = "Н"
        Me.spr_Message_Sheet1.Cells.Get(54, 2).Value = "О"
        Me.spr_Message_Sheet1.Cells.Get(54, 3).Value = "П"
        Me.spr_Message_Sheet1.Cells.Get(54, 4).Value = "Р"
        Me.spr_Message_Sheet1.Cells.Get(54, 5).Value = "С"
        Me.spr_Message_Sheet1.Cells.Get(54, 6).Value = "Т"
        Me.spr_Message_Sheet1.Cells.Get(54, 7).Value = "У"
        Me.spr_Message_Sheet1.Cells.Get(54, 8).Value = "Ф"
        Me.spr_Message_Sheet1.Cells.Get(54, 9).Value = "Х"
        Me.spr_Message_Sheet1.Cells.Get(55, 0).Value = "Ц"
        Me.spr_Message_Sheet1.Cells.Get(55, 1).Value = "Ч"
        Me.spr_Message_Sheet1.Cells.Get(55, 2).Value = "Ш"
        Me.spr_Message_Sheet1.Cells.Get(55, 3).Value = "Щ"
        Me.spr_Message_Sheet1.Cells.Get(55, 4).Value = "Ъ"
        Me.spr_Message_Sheet1.Cells.Get(55, 5).Value = "Ы"
        Me.spr_Message_Sheet1.Cells.Get(55, 6).Value = "Ь"
        Me.spr_Message_Sheet1.Cells.Get(55, 7).Value = "Э"
        Me.spr_Message_Sheet1.Cells.Get(55, 8).Value = "Ю"
        Me.spr_Message_Sheet1.Cells.Get(55, 9).Value = "Я"
        Me.spr_Message_Sheet1.Cells.Get(56, 0).Value = "а"
        Me.spr_Message_Sheet1.Cells.Get(56, 1).Value = "б"
        Me.spr_Message_Sheet1.Cells.Get(56, 2).Value = "в"
        Me.spr_Message_Sheet1.Cells.Get(56, 3).Value = "г"
        Me.spr_Message_Sheet1.Cells.Get(56, 4).Value = "д"
        Me.spr_Message_Sheet1.Cells.Get(56, 5).Value = "е"
        Me.spr_Message_Sheet1.Cells.Get(56, 6).Value = "ё"
        Me.spr_Message_Sheet1.Cells.Get(56, 7).Value = "ж"
        Me.spr_Message_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Message_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Message_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_Message_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Message_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Message_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_Message_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Message_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Message_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_Message_Sheet1.ColumnHeader.Visible = False
        Me.spr_Message_Sheet1.Columns.Get(0).Locked = True
        Me.spr_Message_Sheet1.Columns.Get(0).Width = 18.0!
        Me.spr_Message_Sheet1.Columns.Get(1).Locked = True
        Me.spr_Message_Sheet1.Columns.Get(1).Width = 18.0!
        Me.spr_Message_Sheet1.Columns.Get(2).Locked = True
        Me.spr_Message_Sheet1.Columns.Get(2).Width = 18.0!
        Me.spr_Message_Sheet1.Columns.Get(3).Locked = True
        Me.spr_Message_Sheet1.Columns.Get(3).Width = 18.0!
        Me.spr_Message_Sheet1.Columns.Get(4).Locked = True
        Me.spr_Message_Sheet1.Columns.Get(4).Width = 18.0!
        Me.spr_Message_Sheet1.Columns.Get(5).Locked = True
        Me.spr_Message_Sheet1.Columns.Get(5).Width = 18.0!
        Me.spr_Message_Sheet1.Columns.Get(6).Locked = True
        Me.spr_Message_Sheet1.Columns.Get(6).Width = 18.0!
        Me.spr_Message_Sheet1.Columns.Get(7).Locked = True
        Me.spr_Message_Sheet1.Columns.Get(7).Width = 18.0!
        Me.spr_Message_Sheet1.Columns.Get(8).Locked = True
        Me.spr_Message_Sheet1.Columns.Get(8).Width = 18.0!
        Me.spr_Message_Sheet1.Columns.Get(9).Locked = True
        Me.spr_Message_Sheet1.Columns.Get(9).Width = 18.0!
        Me.spr_Message_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Message_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Message_Sheet1.DefaultStyle.Locked = False
        Me.spr_Message_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Message_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Message_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.spr_Message_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Message_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Message_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.spr_Message_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_Message_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_Message_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Message_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Message_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr_Message_Sheet1.RowHeader.Visible = False
        Me.spr_Message_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Message_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Message_Sheet1.SheetCornerStyle.Locked = False
        Me.spr_Message_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Message_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.lab_SMS_Ment8)
        Me.GroupPanel1.Controls.Add(Me.lab_SMS_Ment7)
        Me.GroupPanel1.Controls.Add(Me.lab_SMS_Ment6)
        Me.GroupPanel1.Controls.Add(Me.lab_SMS_Ment5)
        Me.GroupPanel1.Controls.Add(Me.lab_SMS_Ment4)
        Me.GroupPanel1.Controls.Add(Me.lab_SMS_Ment3)
        Me.GroupPanel1.Controls.Add(Me.lab_SMS_Ment2)
        Me.GroupPanel1.Controls.Add(Me.lab_SMS_Ment1)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(5, 85)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(200, 80)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 55
        '
        'lab_SMS_Ment8
        '
        Me.lab_SMS_Ment8.AutoSize = True
        '
        '
        '
        Me.lab_SMS_Ment8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_SMS_Ment8.Location = New System.Drawing.Point(73, 55)
        Me.lab_SMS_Ment8.Name = "lab_SMS_Ment8"
        Me.lab_SMS_Ment8.Size = New System.Drawing.Size(68, 18)
        Me.lab_SMS_Ment8.TabIndex = 13
        Me.lab_SMS_Ment8.Text = "[예약시간]"
        '
        'lab_SMS_Ment7
        '
        Me.lab_SMS_Ment7.AutoSize = True
        '
        '
        '
        Me.lab_SMS_Ment7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_SMS_Ment7.Location = New System.Drawing.Point(0, 55)
        Me.lab_SMS_Ment7.Name = "lab_SMS_Ment7"
        Me.lab_SMS_Ment7.Size = New System.Drawing.Size(68, 18)
        Me.lab_SMS_Ment7.TabIndex = 12
        Me.lab_SMS_Ment7.Text = "[예약날짜]"
        '
        'lab_SMS_Ment6
        '
        Me.lab_SMS_Ment6.AutoSize = True
        '
        '
        '
        Me.lab_SMS_Ment6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_SMS_Ment6.Location = New System.Drawing.Point(38, 31)
        Me.lab_SMS_Ment6.Name = "lab_SMS_Ment6"
        Me.lab_SMS_Ment6.Size = New System.Drawing.Size(93, 18)
        Me.lab_SMS_Ment6.TabIndex = 11
        Me.lab_SMS_Ment6.Text = "[무료수신거부]"
        '
        'lab_SMS_Ment5
        '
        Me.lab_SMS_Ment5.AutoSize = True
        '
        '
        '
        Me.lab_SMS_Ment5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_SMS_Ment5.Location = New System.Drawing.Point(0, 32)
        Me.lab_SMS_Ment5.Name = "lab_SMS_Ment5"
        Me.lab_SMS_Ment5.Size = New System.Drawing.Size(44, 18)
        Me.lab_SMS_Ment5.TabIndex = 10
        Me.lab_SMS_Ment5.Text = "[광고]"
        '
        'lab_SMS_Ment4
        '
        Me.lab_SMS_Ment4.AutoSize = True
        '
        '
        '
        Me.lab_SMS_Ment4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_SMS_Ment4.Location = New System.Drawing.Point(143, 8)
        Me.lab_SMS_Ment4.Name = "lab_SMS_Ment4"
        Me.lab_SMS_Ment4.Size = New System.Drawing.Size(51, 18)
        Me.lab_SMS_Ment4.TabIndex = 9
        Me.lab_SMS_Ment4.Text = "[멘트2]"
        '
        'lab_SMS_Ment3
        '
        Me.lab_SMS_Ment3.AutoSize = True
        '
        '
        '
        Me.lab_SMS_Ment3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_SMS_Ment3.Location = New System.Drawing.Point(98, 9)
        Me.lab_SMS_Ment3.Name = "lab_SMS_Ment3"
        Me.lab_SMS_Ment3.Size = New System.Drawing.Size(51, 18)
        Me.lab_SMS_Ment3.TabIndex = 8
        Me.lab_SMS_Ment3.Text = "[멘트1]"
        '
        'lab_SMS_Ment2
        '
        Me.lab_SMS_Ment2.AutoSize = True
        '
        '
        '
        Me.lab_SMS_Ment2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_SMS_Ment2.Location = New System.Drawing.Point(47, 9)
        Me.lab_SMS_Ment2.Name = "lab_SMS_Ment2"
        Me.lab_SMS_Ment2.Size = New System.Drawing.Size(56, 18)
        Me.lab_SMS_Ment2.TabIndex = 7
        Me.lab_SMS_Ment2.Text = "[송신자]"
        '
        'lab_SMS_Ment1
        '
        Me.lab_SMS_Ment1.AutoSize = True
        '
        '
        '
        Me.lab_SMS_Ment1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_SMS_Ment1.Location = New System.Drawing.Point(-4, 10)
        Me.lab_SMS_Ment1.Name = "lab_SMS_Ment1"
        Me.lab_SMS_Ment1.Size = New System.Drawing.Size(53, 16)
        Me.lab_SMS_Ment1.TabIndex = 6
        Me.lab_SMS_Ment1.Text = "[NAME]"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(208, 82)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(168, 300)
        Me.PictureBox1.TabIndex = 54
        Me.PictureBox1.TabStop = False
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.stcSMSlist)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(242, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(501, 651)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 208
        Me.PanelEx1.Text = "PanelEx1"
        '
        'stcSMSlist
        '
        '
        '
        '
        Me.stcSMSlist.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.stcSMSlist.ControlBox.MenuBox.Name = ""
        Me.stcSMSlist.ControlBox.Name = ""
        Me.stcSMSlist.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.stcSMSlist.ControlBox.MenuBox, Me.stcSMSlist.ControlBox.CloseBox})
        Me.stcSMSlist.Controls.Add(Me.SuperTabControlPanel1)
        Me.stcSMSlist.Controls.Add(Me.SuperTabControlPanel2)
        Me.stcSMSlist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.stcSMSlist.Location = New System.Drawing.Point(0, 0)
        Me.stcSMSlist.Name = "stcSMSlist"
        Me.stcSMSlist.ReorderTabsEnabled = True
        Me.stcSMSlist.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.stcSMSlist.SelectedTabIndex = 0
        Me.stcSMSlist.Size = New System.Drawing.Size(501, 651)
        Me.stcSMSlist.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.stcSMSlist.TabIndex = 0
        Me.stcSMSlist.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2})
        Me.stcSMSlist.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.OneNote2007
        Me.stcSMSlist.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.spr_Search)
        Me.SuperTabControlPanel1.Controls.Add(Me.RadioButton1)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 36)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(501, 615)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        '
        'spr_Search
        '
        Me.spr_Search.AccessibleDescription = "FpSpread2, Sheet1, Row 0, Column 0, "
        Me.spr_Search.ContextMenuStrip = Me.ContextMenuStrip1
        Me.spr_Search.Dock = System.Windows.Forms.DockStyle.Fill
    End Sub
End Class
