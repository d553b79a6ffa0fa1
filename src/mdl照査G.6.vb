Partial Module mdl照査G

    ''' <summary>
    ''' Sendan(,,k) と HNT(,,,k,) の第３添字：1 断面破壊、2 ずれ（せん断ひび割れ）、3 係防の検討
    ''' </summary>
    Public Enum j_hunrui
        Huncyu = 1
        Zureseigen = 2
        Koubou = 3
    End Enum

    ' せん断Sw = 2（ディープビーム）で棒部材式の結果を参考に載せるときの注記
    Public Const ComentVcd参考値 As String = "ディープビームのため、棒部材式(Vcd基準)による参考値を示す"

End Module
