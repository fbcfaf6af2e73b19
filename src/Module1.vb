Module Module1
    ' 内弹道计算各过程共用的变量: 室压P(Pa), 圆周率Pi, 时间t(s), 喉部面积At, 燃烧面积Ab,
    ' 燃速a(mm/s), 比热比km, 推力F(N), 以及逐步记录推力或压强的数组dp。
    Public P, Pi, t, At, Ab, a, km, F As Object
    Public dp() As Object
End Module
