/*
 * TALDERA starts: the example host (stubs/ExampleHost) creates AppDAP and hands it its office and
 * trial balance, then the form is shown, as the accounting package does.
 */
using System;
using System.IO;
using TALDERA;
using Xunit;

namespace TALDERA.Tests
{
    public class StartTests : IDisposable
    {
        private readonly AppDAP app;
        private readonly string sPathData;

        public StartTests()
        {
            sPathData = Path.Combine(Path.GetTempPath(), "taldera-tests-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(sPathData);
            app = ExampleHost.Program.Start(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "office.txt"), sPathData);
            app.Show(0);
        }

        public void Dispose()
        {
            app.fDAP.Dispose();
            Directory.Delete(sPathData, true);
        }

        [Fact]
        public void FormOpensWithTheExampleOffice()
        {
            Assert.True(app.fDAP.Visible);
            Assert.IsType<ucPageTrois_2017>(app.fDAP.ucPageTrois1);
            Assert.Equal(9, app.fDAP.lstVolet.Count);
            Assert.Equal("LYON", app.dataCompta.fieldGetUcChamp("siege_loc").getValue());
        }

        [Fact]
        public void TrialBalanceFigureReachesItsFieldThroughTheFormulas()
        {
            // P81=NUM76 takes 761000 (1 000,00) and P82=NUM786 takes 786100 (250,00); the total
            // TOT_F3_1=P81+P82+P83 (produitsfinanciers.total) is computed from them.
            Assert.Equal(1250m, global.StringToDecimal(app.dataCompta.GetFieldValueOnCodeChampXML("produitsfinanciers.total")));
        }
    }
}
