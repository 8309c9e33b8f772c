Option Strict On
Module PublicVariables

    Public UserScorePrevious As Long   'Accumulator for score

    Public Plus1, Plus2 As UShort           'Components of the sum.  plus1 is larger number
    ''' <summary>
    ''' Keeping Minus1 the larger keeps Minus1 - Minus2 from going below zero, which UShort cannot
    ''' hold.
    ''' </summary>
    Public Minus1, Minus2 As UShort         'Components of the sum.  minus1 is larger number
    Public Mult1, Mult2 As UShort           'Components of the sum.  mult2 is larger - for typing in e.g. mult2 <cr> mult1
    Public Div1, Div2 As UShort             'Components of the sum.  div1 is larger number, div2 the smaller
    Public Tab1, Tab2 As UShort             'Times table question, Tab1 is smallest number, Tab2 is random one

    ''' <summary>
    ''' UInt16 holds 0 to 65535 only, so no answer can be negative.
    ''' </summary>
    Public RequiredAnswer As UInt16         'Answer we are hoping to get
    Public ActualAnswer As Double           'Answer that the user actually gave, as typed: any size or sign.
    Public Num1, Num2 As UInt16             'Actually displayed name 1 and name 2 when processing, might not be in order we want
    Public YesNo As String                  'This is the answer "tick" or "cross" when the user gets the right answer
    Public MathSign As String               'The sign being used + - etc

    ''' <summary>
    ''' History_Put starts a new numbered session whenever this is 1.
    ''' </summary>
    Public Q_Number As Int16                'Question Number
    Public Q_Type As Int16                 'The type of question, plus, minus, multiply, times tables etc.
    'Although ordinary If tests would be better, it is easier here to test boolean using case, hence 0 and 1 
    Public Q_Options(Q_Max) As Boolean     '0 = yes, 1 = no regarding the questypes
    ''' <summary>
    ''' Q_Min to Q_Max is the valid range of Q_Type. Slot 0 of Q_Names and Q_Options lets both be
    ''' indexed straight by Q_Type.
    ''' </summary>
    Public Const Q_Min As Short = 1
    'Questypes defined - with spaces!, used with tinydisplay
    Public Q_Names() As String = {"", "Plus      ", "Multiply  ", "Divide    ", "Table     ", "Tables    ", "Minus     "}

    'Now defines all questypes
    Public Const Q_Plus As Short = 1 'The type of question, plus, times tables etc.
    Public Const Q_Multiply As Short = 2
    Public Const Q_Divide As Short = 3
    Public Const Q_TableOne As Short = 4
    Public Const Q_TableAll As Short = 5
    Public Const Q_Minus As Short = 6 'The type of question, plus, times tables etc.
    ''' <summary>
    ''' Raising this needs a new Q_Names entry, padded to 10 characters like the rest.
    ''' </summary>
    Public Const Q_Max As Short = 6     'Max number of options


End Module
