''' <summary>
''' Stand-in for SVMlight's svm_classify, which no package registry serves. Called as
''' "svm_classify.exe examples model output", it reads a model in SVMlight's text format and writes,
''' for each example, its decision value: the sum over the support vectors of alpha*y times the
''' kernel of the vector and the example, less the threshold b. Only the linear kernel is known.
''' </summary>
Module SvmClassify

    Function Main(args As String()) As Integer
        Dim model = File.ReadAllLines(args(1))
        ' Header lines hold one value each, before a # comment: the kernel type first, then its
        ' parameters, the highest feature index, the number of training documents, the number of
        ' support vectors plus 1 and the threshold b. One support vector a line follows.
        Dim vectorCount = CInt(Value(model(9))) - 1
        Dim threshold = Value(model(10))
        Dim vectors = model.Skip(11).Take(vectorCount).Select(AddressOf Parse).ToList()

        Using output As New StreamWriter(args(2))
            For Each example In File.ReadAllLines(args(0)).Select(AddressOf Parse)
                Dim score = vectors.Sum(Function(vector) vector.Weight * Dot(vector.Features, example.Features)) - threshold
                output.WriteLine(score.ToString(CultureInfo.InvariantCulture))
            Next
        End Using
        Return 0
    End Function

    Private Function Value(line As String) As Double
        Return Double.Parse(line.Split("#"c)(0).Trim(), CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' A line "weight index:value ... # comment": the weight is alpha*y in a support vector and the
    ''' class label in an example.
    ''' </summary>
    Private Function Parse(line As String) As (Weight As Double, Features As Dictionary(Of Integer, Double))
        Dim words = line.Split("#"c)(0).Split({" "c, vbTab}, StringSplitOptions.RemoveEmptyEntries)
        Dim features As New Dictionary(Of Integer, Double)
        For Each pair In words.Skip(1)
            Dim parts = pair.Split(":"c)
            features(CInt(parts(0))) = Double.Parse(parts(1), CultureInfo.InvariantCulture)
        Next
        Return (Double.Parse(words(0), CultureInfo.InvariantCulture), features)
    End Function

    Private Function Dot(a As Dictionary(Of Integer, Double), b As Dictionary(Of Integer, Double)) As Double
        Return a.Where(Function(entry) b.ContainsKey(entry.Key)).Sum(Function(entry) entry.Value * b(entry.Key))
    End Function
End Module
