// Stand-in for ADOX.KeyTypeEnum of the ADOX COM library (no COM here): the same names and values.
namespace ADOX
{
    public enum KeyTypeEnum
    {
        adKeyPrimary = 1, adKeyForeign = 2, adKeyUnique = 3
    }
}
