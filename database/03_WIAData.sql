-- WIAData and WIATempData: the WIA user database and its temp database (the seeded WIA
-- user's active databases). No tables yet; later issues add what their jobs need.

DROP DATABASE IF EXISTS WIAData;
CREATE DATABASE WIAData CHARACTER SET utf8mb4;
DROP DATABASE IF EXISTS WIATempData;
CREATE DATABASE WIATempData CHARACTER SET utf8mb4;
