/*
 * Uploads log files to Azure Blob Storage, one container per tenant named by the tenant ID, using
 * the connection string from LOG_STORAGE_CONNECTION_STRING. UpdateTenantId must succeed before
 * UploadFile does anything. Both methods report failure by returning false instead of throwing.
 */
using Azure;
using Azure.Storage.Blobs;
using Azure.Storage.Blobs.Models;
using System;
using System.IO;

namespace Garvilix.Server
{
    public class LogStorage
    {

        private readonly BlobServiceClient blobServiceClient;
        private BlobContainerClient tenantStorageContainer;
        private string tenantId;

        public LogStorage() {
            blobServiceClient = new BlobServiceClient( Environment.GetEnvironmentVariable("LOG_STORAGE_CONNECTION_STRING"));
        }

        public bool UpdateTenantId(string _tenantId) {
            // A tenant equal to the cached one returns at once. This includes null on the first
            // call, which leaves no container set.
            if (tenantId == _tenantId) {
                return true;
            }

            try {
                BlobContainerClient container = this.blobServiceClient.GetBlobContainerClient(_tenantId);
                container.CreateIfNotExists();
                tenantStorageContainer = container;
                tenantId = _tenantId;
                return true;

            } catch {
                // On failure, the previous container and tenant stay in effect.
                return false;
            }
        }

        public bool UploadFile(string filePath) {
            if (tenantStorageContainer == null) {
                return false;
            }
            try {
                // The blob name is the bare file name, so the local folder part is dropped.
                string fileName = Path.GetFileName(filePath);
                BlobClient blobClient = tenantStorageContainer.GetBlobClient(fileName);
                blobClient.Upload(filePath);
                return true;

            } catch {
                return false;
            }

        }

    }
}
