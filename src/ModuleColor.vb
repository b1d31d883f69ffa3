''' <summary>
''' All three functions share the XYZ fields, so each must call sRGB2XYZ right before reading them.
''' </summary>
Module ModuleColor

  Private prevColorRed As Drawing.Color

  Private prevColorGreen As Drawing.Color

  Private prevColorBlue As Drawing.Color

  Private prevResult As Double

  Private X_D65 As Double

  Private Y_D65 As Double

  Private Z_D65 As Double

  Private Lp As Double

  Private Ld As Double

  Private Lt As Double

  ''' <summary>
  ''' Alpha is ignored. Results land in X_D65, Y_D65 and Z_D65, and white gives Y = 100.
  ''' </summary>
  Public Sub sRGB2XYZ(ByVal inputColor As Drawing.Color)

    'Convert sRGB to XYZ according to
    'CRITIC ANALYSIS AND EVALUATION OF  REVERSIBLE COLOR SPACE TRANSFORMATIONS
    'Visgraf - Laboratory of Computer Graphics
    'Institute of Mathematics - The Pure and Applied Mathematics Institute
    'http://www.visgraf.impa.br/Papers/rt.pdf

    Dim Rp As Double
    Dim Gp As Double
    Dim Bp As Double
    Dim Rn As Double
    Dim Gn As Double
    Dim Bn As Double

    'First convert from and 8-bit RGB to a 0 - 1 RGB
    Rp = inputColor.R / 255
    Gp = inputColor.G / 255
    Bp = inputColor.B / 255

    'Convert the 0 - 1 RGB value to a linear value
    If Rp <= 0.04045 Then Rn = Rp / 12.92 Else Rn = ((Rp + 0.055) / (1.055)) ^ 2.4
    If Gp <= 0.04045 Then Gn = Gp / 12.92 Else Gn = ((Gp + 0.055) / (1.055)) ^ 2.4
    If Bp <= 0.04045 Then Bn = Bp / 12.92 Else Bn = ((Bp + 0.055) / (1.055)) ^ 2.4

    'Convert to XYZ 
    'This equation is derived using
    'A Standard Default Color Space for the Internet - sRGB
    'http://www.w3.org/Graphics/Color/sRGB
    X_D65 = 0.4124 * Rn + 0.3576 * Gn + 0.1805 * Bn
    Y_D65 = 0.2126 * Rn + 0.7152 * Gn + 0.0722 * Bn
    Z_D65 = 0.0193 * Rn + 0.1192 * Gn + 0.9505 * Bn

    'Scale values according to 
    'A Standard Default Color Space for the Internet - sRGB
    'also
    'CRITIC ANALYSIS AND EVALUATION OF  REVERSIBLE COLOR SPACE TRANSFORMATIONS

    X_D65 *= 100
    Y_D65 *= 100
    Z_D65 *= 100

  End Sub

  Public Function sRGB2L_Red(ByVal inputColor As Drawing.Color) As Double

    'Convert to Lp as per
    'A CIELAB-based colour-order system with threshold color
    'differences
    'http://www.colorsystem.com/projekte/engl/17rigg.pdf

    If prevColorRed.Equals(inputColor) Then
      Return Lp
    End If

    sRGB2XYZ(inputColor)
    Lp = 0.115 * (0.010597 * X_D65 - 0.03129 * Y_D65 + 0.5984 * Z_D65) + 1.23912 * Y_D65 + 0.028599 * Z_D65 - 0.41968 * X_D65

    'Scale from 0 - 100 to 0 - 255
    Lp *= 2.55

    prevColorRed = inputColor

    Return Lp

  End Function

  Public Function sRGB2L_Green(ByVal inputColor As Drawing.Color) As Double

    'Convert to Ld as per
    'A CIELAB-based colour-order system with threshold color
    'differences
    'http://www.colorsystem.com/projekte/engl/17rigg.pdf

    If prevColorGreen.Equals(inputColor) Then
      Return Ld
    End If

    Dim f As Double

    sRGB2XYZ(inputColor)
    f = 0.41421082600000003 * Z_D65 + 0.5787 * X_D65 + 7.8125 * Y_D65 - 0.38164 * Z_D65

    'approximate cube root
    Ld = f ^ 0.33333

    'Scale from 0 - 100 to 0 - 255
    'Devide by the hightes value
    '9.461525: the highest L value for a 12 bit L* a*b*
    '            (approximation I get)
    Ld = Ld * 100 / 9.461525

    Ld *= 2.55

    prevColorGreen = inputColor

    Return Ld

  End Function

  Public Function sRGB2L_Blue(ByVal inputColor As Drawing.Color) As Double

    'Convert to Lt as per
    'A CIELAB-based colour-order system with threshold color
    'differences
    'http://www.colorsystem.com/projekte/engl/17rigg.pdf

    If prevColorBlue.Equals(inputColor) Then
      Return Lt
    End If

    sRGB2XYZ(inputColor)
    Lt = 6.713 * (-0.47012 * X_D65 + 1.2456 * Y_D65 + 0.096974 * Z_D65) + 3.7874 * X_D65 - 0.68891 * Y_D65 - 0.78123 * Z_D65

    'approximate cube root
    Lt = Lt ^ 0.33333

    'Scale from 0 - 100 to 0 - 255
    'Devide by the hightes value
    '9.363705: the highest L value for a 12 bit L* a*b*
    '            (approximation I get)

    Lt = Lt * 100 / 9.363705

    Lt *= 2.55

    prevColorBlue = inputColor

    Return Lt

  End Function

End Module
