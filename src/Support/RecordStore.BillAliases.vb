Namespace Global.Support
    Partial Module RecordStore
        Partial Public Structure SessionFlags
            ''' <summary>
            ''' The signed-in user's id under the name the user window reads it by (UserId).
            ''' </summary>
            Public ReadOnly Property CurrentUserId As Integer
                Get
                    Return UserId
                End Get
            End Property
        End Structure

        Partial Public Structure DefaultsRecord
            ''' <summary>
            ''' The company whose numbering row the bill window reads (CompanyId).
            ''' </summary>
            Public ReadOnly Property Key As Integer
                Get
                    Return CompanyId
                End Get
            End Property

            ''' <summary>
            ''' The company whose numbering row the employee window reads (CompanyId).
            ''' </summary>
            Public ReadOnly Property ActiveId As Integer
                Get
                    Return CompanyId
                End Get
            End Property
        End Structure

        Partial Public Structure ProductRecord
            ''' <summary>
            ''' The names the bill window and bill report read: a new bill's remark (Remarks), and the
            ''' company's tax and branch numbers (TaxNumber, Branch).
            ''' </summary>
            Public ReadOnly Property DefaultRemarks As String
                Get
                    Return Remarks
                End Get
            End Property

            Public ReadOnly Property TaxNo As String
                Get
                    Return TaxNumber
                End Get
            End Property

            Public ReadOnly Property BranchNo As String
                Get
                    Return Branch
                End Get
            End Property
        End Structure
    End Module
End Namespace
