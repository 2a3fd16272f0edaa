/*
 * Declares an empty class whose parameterless constructor sets no state.
 */
namespace meldadex.Items
{
    class ToDo
    {
        public ToDo()
        {

        }
    }
}
