' The tests with one free-text result: each names its test, and SingleResultTest does the rest.

Public Class BloodUrine
    Inherits SingleResultTest

    ''' <summary>
    ''' Each subclass supplies only this string. SingleResultTest uses it as the window caption, the
    ''' heading, the report title, and the TestName matched with TestId in OtherTests. Changing a
    ''' string therefore hides that test's earlier rows from editing and printing, because those
    ''' queries match the name exactly.
    ''' </summary>
    Protected Overrides ReadOnly Property TestName As String
        Get
            Return "Examination of Blood & Urine"
        End Get
    End Property
End Class

Public Class Blood
    Inherits SingleResultTest

    ''' <summary>
    ''' Rows are matched on the whole name, so this test and "Examination of Blood &amp; Urine"
    ''' never pick up each other's results.
    ''' </summary>
    Protected Overrides ReadOnly Property TestName As String
        Get
            Return "Examination of Blood"
        End Get
    End Property
End Class

Public Class Urine
    Inherits SingleResultTest

    ''' <summary>
    ''' This name is a prefix of the HCG test's name, but the = comparison in the queries never
    ''' matches one for the other.
    ''' </summary>
    Protected Overrides ReadOnly Property TestName As String
        Get
            Return "Examination of Urine"
        End Get
    End Property
End Class

Public Class CSF
    Inherits SingleResultTest

    ''' <summary>
    ''' The periods and spaces are part of the key, so a spelling without the spaces would be a
    ''' different test.
    ''' </summary>
    Protected Overrides ReadOnly Property TestName As String
        Get
            Return "Examination of Cerebrospinal Fluid (C. S. F.)"
        End Get
    End Property
End Class

Public Class Semen
    Inherits SingleResultTest

    Protected Overrides ReadOnly Property TestName As String
        Get
            Return "Examination of Semen"
        End Get
    End Property
End Class

Public Class SerumLipid
    Inherits SingleResultTest

    Protected Overrides ReadOnly Property TestName As String
        Get
            ' The same string is passed to GetTestRate, GetTableName and the history calls, so it
            ' has to match the stored test name there as well.
            Return "Serum Lipid Profile"
        End Get
    End Property
End Class

Public Class GlucoseTest
    Inherits SingleResultTest

    Protected Overrides ReadOnly Property TestName As String
        Get
            Return "Glucose Test (EAM)"
        End Get
    End Property
End Class

Public Class Faeces
    Inherits SingleResultTest

    Protected Overrides ReadOnly Property TestName As String
        Get
            ' The form caption and the report title both show this exact text.
            Return "Examination of Faeces"
        End Get
    End Property
End Class

Public Class Prothrombin
    Inherits SingleResultTest

    Protected Overrides ReadOnly Property TestName As String
        Get
            Return "Prothrombin Time"
        End Get
    End Property
End Class

Public Class Electrolyte
    Inherits SingleResultTest

    Protected Overrides ReadOnly Property TestName As String
        Get
            ' The plus signs and slashes are stored as ordinary text, because the name always
            ' reaches the OtherTests queries as a parameter value.
            Return "S. Electrolyte (Determination of Na+/K+/Cl in Serum)"
        End Get
    End Property
End Class

Public Class Australia
    Inherits SingleResultTest

    Protected Overrides ReadOnly Property TestName As String
        Get
            Return "Australia Antigen"
        End Get
    End Property
End Class

Public Class RATest
    Inherits SingleResultTest

    Protected Overrides ReadOnly Property TestName As String
        Get
            Return "R. A. Test (Rheumatoid Factor - Latex agglutination test)"
        End Get
    End Property
End Class

Public Class VDTest
    Inherits SingleResultTest

    Protected Overrides ReadOnly Property TestName As String
        Get
            Return "Venereal Disease Test (V. D. Test)"
        End Get
    End Property
End Class

Public Class UrineforHCG
    Inherits SingleResultTest

    Protected Overrides ReadOnly Property TestName As String
        Get
            Return "Examination of Urine for H. C. G. (Pregnancy)"
        End Get
    End Property
End Class

Public Class HIV
    Inherits SingleResultTest

    Protected Overrides ReadOnly Property TestName As String
        Get
            ' The spaces around the hyphens belong to the key; "HIV-1 & HIV-2 Test" would find no
            ' rows.
            Return "HIV - 1 & HIV - 2 Test"
        End Get
    End Property
End Class

Public Class Tuberculin
    Inherits SingleResultTest

    Protected Overrides ReadOnly Property TestName As String
        Get
            Return "Tuberculin Skin Test (Mantoux Test)"
        End Get
    End Property
End Class

Public Class AntiStreptolysin
    Inherits SingleResultTest

    Protected Overrides ReadOnly Property TestName As String
        Get
            ' The single quotes do no harm in the OtherTests queries, because the name is bound as
            ' a parameter rather than joined into the SQL text.
            Return "Anti Streptolysin 'O' Titre (ASO Latex Agglutination Test)"
        End Get
    End Property
End Class

Public Class Glycosylated
    Inherits SingleResultTest

    Protected Overrides ReadOnly Property TestName As String
        Get
            ' This key and "Haemoglobin Test" are separate, since matching is on the full string
            ' and never on a shared word.
            Return "Glycosylated Haemoglobin (HbA1c)"
        End Get
    End Property
End Class

Public Class Fluid
    Inherits SingleResultTest

    Protected Overrides ReadOnly Property TestName As String
        Get
            Return "Examination of Fluid"
        End Get
    End Property
End Class

Public Class CBC
    Inherits SingleResultTest

    Protected Overrides ReadOnly Property TestName As String
        Get
            Return "Complete Blood Count"
        End Get
    End Property
End Class

Public Class Haemoglobin
    Inherits SingleResultTest

    Protected Overrides ReadOnly Property TestName As String
        Get
            Return "Haemoglobin Test"
        End Get
    End Property
End Class

Public Class ESR
    Inherits SingleResultTest

    Protected Overrides ReadOnly Property TestName As String
        Get
            Return "Erythrocytes Sedimentation Rate (E. S. R.)"
        End Get
    End Property
End Class

Public Class Dengue
    Inherits SingleResultTest

    Protected Overrides ReadOnly Property TestName As String
        Get
            Return "Dengue Test"
        End Get
    End Property
End Class

Public Class UrineProtein
    Inherits SingleResultTest

    Protected Overrides ReadOnly Property TestName As String
        Get
            ' A name that begins with a digit works too, because it is only ever compared as text.
            Return "24 Hours Urine Protein"
        End Get
    End Property
End Class

Public Class TFT
    Inherits SingleResultTest

    Protected Overrides ReadOnly Property TestName As String
        Get
            ' Adding another test of this kind means one more subclass like these, with a name
            ' that matches its entry in TestMaster.
            Return "Thyroid Function Test"
        End Get
    End Property
End Class
