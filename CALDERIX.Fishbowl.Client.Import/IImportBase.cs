/*
 * Pairs a record's CSV rendering with its ImportRq wrapper.
 */
using CsvHelper.Configuration;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;

namespace CALDERIX.Fishbowl.Client.Import
{
    interface IImportBase
    {
        ImportRq ToImport();

        string ToCSV();

    }



}
