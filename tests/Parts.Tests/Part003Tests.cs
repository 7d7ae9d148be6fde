using System.Globalization;
using System.Linq;
using System.Reflection;
using Resources.Master.Resources;
using Xunit;

namespace Parts.Tests
{
    /// <summary>
    /// Part 003: the texts of stringhe, read from the embedded resource the way 001 reads them, and the
    /// values that 001 uses as data.
    /// </summary>
    public class Part003Tests
    {
        [Fact]
        public void Part003_EveryPropertyFindsItsTextInTheEmbeddedResource()
        {
            Assert.NotNull(stringhe.ResourceManager.GetResourceSet(CultureInfo.InvariantCulture, true, false));

            var empty = typeof(stringhe).GetProperties(BindingFlags.Public | BindingFlags.Static)
                .Where(p => p.PropertyType == typeof(string))
                .Where(p => string.IsNullOrEmpty((string)p.GetValue(null)))
                .Select(p => p.Name).ToList();
            Assert.Empty(empty);

            // GestioneClassifiche asks for the series headers by a key built at run time.
            for (int n = 1; n <= 12; n++)
                Assert.False(string.IsNullOrEmpty(stringhe.ResourceManager.GetString("intest_serie" + n)));
        }

        [Fact]
        public void Part003_ValuesUsedAsDataStayUsable()
        {
            // Yes/No flags written to grid cells and compared back, and the connect/disconnect button state.
            Assert.NotEqual(stringhe.DC_Squadre_msg5, stringhe.DC_Squadre_msg4);
            Assert.NotEqual(stringhe.F_Setup_load27, stringhe.F_Setup_msg2);

            // Column headers are joined with ";" and split again (U_UtilitaGrid.crea_colonne, the wizard).
            var headers = stringhe.intest_p + ";" + stringhe.intest_dor + ";" + stringhe.Generic_Nome + ";" + stringhe.intest_cat + ";" + stringhe.intest_res;
            Assert.Equal(5, headers.Split(';').Length);
            var set = stringhe.ResourceManager.GetResourceSet(CultureInfo.InvariantCulture, true, false);
            var withSemicolon = set.Cast<System.Collections.DictionaryEntry>()
                .Where(e => ((string)e.Value).Contains(";")).Select(e => (string)e.Key).ToList();
            Assert.Empty(withSemicolon);

            // Spliced unescaped into SQL that then goes through String.Format, or inserted as nome_image.
            foreach (var v in new[] { stringhe.Generic_Team, stringhe.Generic_Individ, stringhe.Generic_Open })
                Assert.True(v.IndexOfAny(new[] { '\'', '{', '}' }) < 0, v);
            foreach (var v in new[] { stringhe.Generic_Campo, stringhe.Generic_Batteria, stringhe.Generic_ODT, stringhe.Generic_Orario, stringhe.Generic_Risultati, stringhe.Generic_Finale })
                Assert.True(v.IndexOf('\'') < 0, v);
        }
    }
}
