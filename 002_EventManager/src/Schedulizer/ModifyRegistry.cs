namespace Schedulizer
{
    // Registry helper of the managers; they only create one.
    public class ModifyRegistry
    {
    }
}
