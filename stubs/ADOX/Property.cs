// Stand-in for ADOX.Property (ADODB.Property) of the ADOX COM library (no COM here): one named
// provider property.
namespace ADOX
{
    public class Property
    {
        internal Property(string name, object value)
        {
            Name = name;
            Value = value;
        }

        public string Name { get; private set; }
        public object Value { get; private set; }
        public int Attributes { get { return 0; } }
    }
}
