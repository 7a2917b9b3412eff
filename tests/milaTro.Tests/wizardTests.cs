using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using milaTro.Windows.Forms.Aero;
using Xunit;

namespace milaTro.Tests
{
    public class wizardTests
    {
        private class testPage : wizardPage
        {
            public bool valid = true;
            public Dictionary<object, object> given;
            public Dictionary<object, object> data = new Dictionary<object, object>();

            public override bool validatePage() { return valid; }
            public override void setData(Dictionary<object, object> Data) { given = new Dictionary<object, object>(Data); }
            public override Dictionary<object, object> getData() { return data; }
        }

        // M4: Next stays on a page that is not valid; on a valid one the page's data reaches the
        // next page, each change raises pageChanged, Back goes back, and Next on the last page
        // gathers its data and closes with OK.
        [Fact]
        public void next_refusesInvalidPage_handsDataOn_raisesEvent()
        {
            testPage first = new testPage { pageTitle = "Linie", valid = false };
            first.data["linie"] = "5";
            testPage second = new testPage { pageTitle = "Ziel" };
            second.data["ziel"] = "Bahnhof";
            wizardPageCollectionItem item1 = new wizardPageCollectionItem(first);
            wizardPageCollectionItem item2 = new wizardPageCollectionItem(second);

            using (Wizard wizard = new Wizard())
            {
                wizard.Pages.Add(item1);
                wizard.Pages.Add(item2);
                List<wizardPageCollectionItem> changes = new List<wizardPageCollectionItem>();
                wizard.pageChanged += (s, e) => changes.Add(e.newPage);
                wizard.Show();
                Assert.Same(wizard, first.Host);
                Assert.Same(wizard, second.Host);
                Assert.Equal(new[] { item1 }, changes);

                wizard.btn_next.PerformClick();
                Assert.Same(item1, wizard.currentPage);
                Assert.Single(changes);
                Assert.Null(second.given);

                first.valid = true;
                wizard.btn_next.PerformClick();
                Assert.Same(item2, wizard.currentPage);
                Assert.Same(second, wizard.pnl_page.Controls.Cast<Control>().Single());
                Assert.Equal("Ziel", wizard.lbl_title.Text);
                Assert.Equal("5", second.given["linie"]);
                Assert.Same(item2, changes.Last());

                wizard.btn_back.PerformClick();
                Assert.Same(item1, wizard.currentPage);
                Assert.Same(item1, changes.Last());

                wizard.btn_next.PerformClick();
                wizard.btn_next.PerformClick();
                Assert.Equal(DialogResult.OK, wizard.DialogResult);
                Assert.Equal("Bahnhof", wizard.Data["ziel"]);
                Assert.Equal("5", wizard.Data["linie"]);
            }
        }
    }
}
