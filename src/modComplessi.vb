''' <summary>
''' Provides complex arithmetic on plain structures: compl holds real and imaginary parts, and
''' MatrCompl holds a 2x2 complex matrix in row order M1 M2 over M3 M4. ProdCompl multiplies as
''' (a+bi)(c+di) = (ac-bd)+(ad+bc)i, so (1+2i)(3+4i) gives -5+10i, and ModCompl returns the
''' magnitude, so 3+4i gives 5. ProdMat builds each entry of A*B as a row-by-column sum of two
''' ProdCompl results, so the order of A and B matters.
''' </summary>
Module modComplessi
    'tipi definiti 
    Public Structure compl  'numero complesso
        Dim Re As Double        'parte reale
        Dim Im As Double        'parte immaginaria
    End Structure

    Public Structure MatrCompl 'matrice complessa
        Dim M1 As compl
        Dim M2 As compl
        Dim M3 As compl
        Dim M4 As compl
    End Structure

    'funzioni di servizio 
    Public Function ProdCompl(ByVal x As compl, ByVal Y As compl) As compl
        'prodotto di due numeri complessi
        Dim w As compl
        w.Re = x.Re * Y.Re - x.Im * Y.Im
        w.Im = x.Re * Y.Im + x.Im * Y.Re
        Return w
    End Function

    Public Function ModCompl(ByVal x As compl) As Double
        'modulo di un numero complesso
        ModCompl = System.Math.Sqrt(x.Re * x.Re + x.Im * x.Im)
        Return ModCompl
    End Function

    Public Function ProdMat(ByVal A As MatrCompl, ByVal B As MatrCompl) As MatrCompl
        Dim MR As MatrCompl
        'A*B=[A1*B1+A2*B3  A1*B2+A2*B4]
        '    [A3*B1+A4*B3  A3*B2+A4*B4]
        MR.M1.Re = ProdCompl(A.M1, B.M1).Re + ProdCompl(A.M2, B.M3).Re
        MR.M1.Im = ProdCompl(A.M1, B.M1).Im + ProdCompl(A.M2, B.M3).Im

        MR.M2.Re = ProdCompl(A.M1, B.M2).Re + ProdCompl(A.M2, B.M4).Re
        MR.M2.Im = ProdCompl(A.M1, B.M2).Im + ProdCompl(A.M2, B.M4).Im

        MR.M3.Re = ProdCompl(A.M3, B.M1).Re + ProdCompl(A.M4, B.M3).Re
        MR.M3.Im = ProdCompl(A.M3, B.M1).Im + ProdCompl(A.M4, B.M3).Im

        MR.M4.Re = ProdCompl(A.M3, B.M2).Re + ProdCompl(A.M4, B.M4).Re
        MR.M4.Im = ProdCompl(A.M3, B.M2).Im + ProdCompl(A.M4, B.M4).Im

        Return MR
    End Function

End Module
